Partial Class GOPRI
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckBoxB As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxA As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxAB As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAU As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonA As System.Windows.Forms.Button
    Friend WithEvents ComboBoxA2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxA1 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxA As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxA2 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxAS As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDownAY As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownAX As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelA2 As System.Windows.Forms.Label
    Friend WithEvents LabelA1 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerA As System.Windows.Forms.DateTimePicker
    Friend WithEvents FontDialogA As System.Windows.Forms.FontDialog
    Friend WithEvents FontDialogB As System.Windows.Forms.FontDialog
    Friend WithEvents FontDialogC As System.Windows.Forms.FontDialog
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents PrintDocument21 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument22 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument23 As System.Drawing.Printing.PrintDocument
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents PrintDocument24 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument25 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents PrintDocument27 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument28 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument29 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument30 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument31 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument32 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument33 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument34 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument35 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument26 As System.Drawing.Printing.PrintDocument
End Class
