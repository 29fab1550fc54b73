Partial Class Form12
    Inherits System.Windows.Forms.Form

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。

    Public WithEvents Button1202 As System.Windows.Forms.Button
    Public WithEvents Button1201 As System.Windows.Forms.Button
    Public WithEvents Button1203 As System.Windows.Forms.Button
    Public WithEvents TextBox1 As System.Windows.Forms.TextBox
    Public WithEvents ComboBox6 As System.Windows.Forms.ComboBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form12))
        Me.TabControl11201 = New System.Windows.Forms.TabControl()
        Me.TabPage1201 = New System.Windows.Forms.TabPage()
        Me.TextBox1247 = New System.Windows.Forms.TextBox()
        Me.TextBox1249 = New System.Windows.Forms.TextBox()
        Me.TextBox1246 = New System.Windows.Forms.TextBox()
        Me.TextBox1248 = New System.Windows.Forms.TextBox()
        Me.TextBox1243 = New System.Windows.Forms.TextBox()
        Me.TextBox1245 = New System.Windows.Forms.TextBox()
        Me.TextBox1242 = New System.Windows.Forms.TextBox()
        Me.TextBox1244 = New System.Windows.Forms.TextBox()
        Me.TextBox1239 = New System.Windows.Forms.TextBox()
        Me.TextBox1241 = New System.Windows.Forms.TextBox()
        Me.TextBox1238 = New System.Windows.Forms.TextBox()
        Me.TextBox1240 = New System.Windows.Forms.TextBox()
        Me.TextBox1235 = New System.Windows.Forms.TextBox()
        Me.TextBox1237 = New System.Windows.Forms.TextBox()
        Me.TextBox1234 = New System.Windows.Forms.TextBox()
        Me.TextBox1236 = New System.Windows.Forms.TextBox()
        Me.TextBox1231 = New System.Windows.Forms.TextBox()
        Me.TextBox1233 = New System.Windows.Forms.TextBox()
        Me.TextBox1230 = New System.Windows.Forms.TextBox()
        Me.TextBox1232 = New System.Windows.Forms.TextBox()
        Me.TextBox1227 = New System.Windows.Forms.TextBox()
        Me.TextBox1229 = New System.Windows.Forms.TextBox()
        Me.TextBox1226 = New System.Windows.Forms.TextBox()
        Me.TextBox1228 = New System.Windows.Forms.TextBox()
        Me.TextBox1223 = New System.Windows.Forms.TextBox()
        Me.TextBox1225 = New System.Windows.Forms.TextBox()
        Me.TextBox1222 = New System.Windows.Forms.TextBox()
        Me.TextBox1224 = New System.Windows.Forms.TextBox()
        Me.TextBox1219 = New System.Windows.Forms.TextBox()
        Me.TextBox1221 = New System.Windows.Forms.TextBox()
        Me.TextBox1218 = New System.Windows.Forms.TextBox()
        Me.TextBox1220 = New System.Windows.Forms.TextBox()
        Me.TextBox1215 = New System.Windows.Forms.TextBox()
        Me.TextBox1217 = New System.Windows.Forms.TextBox()
        Me.TextBox1214 = New System.Windows.Forms.TextBox()
        Me.TextBox1216 = New System.Windows.Forms.TextBox()
        Me.TextBox1211 = New System.Windows.Forms.TextBox()
        Me.TextBox1213 = New System.Windows.Forms.TextBox()
        Me.TextBox1210 = New System.Windows.Forms.TextBox()
        Me.TextBox1212 = New System.Windows.Forms.TextBox()
        Me.TextBox1207 = New System.Windows.Forms.TextBox()
        Me.TextBox1209 = New System.Windows.Forms.TextBox()
        Me.TextBox1206 = New System.Windows.Forms.TextBox()
        Me.TextBox1208 = New System.Windows.Forms.TextBox()
        Me.Label1202 = New System.Windows.Forms.Label()
        Me.Label1203 = New System.Windows.Forms.Label()
        Me.Label1205 = New System.Windows.Forms.Label()
        Me.TextBox1203 = New System.Windows.Forms.TextBox()
        Me.TextBox1205 = New System.Windows.Forms.TextBox()
        Me.TextBox1202 = New System.Windows.Forms.TextBox()
        Me.Label1204 = New System.Windows.Forms.Label()
        Me.TextBox1204 = New System.Windows.Forms.TextBox()
        Me.TextBox1201 = New System.Windows.Forms.TextBox()
        Me.Label1201 = New System.Windows.Forms.Label()
        Me.TabPage1202 = New System.Windows.Forms.TabPage()
        Me.TextBox1296 = New System.Windows.Forms.TextBox()
        Me.TextBox1298 = New System.Windows.Forms.TextBox()
        Me.TextBox1295 = New System.Windows.Forms.TextBox()
        Me.TextBox1297 = New System.Windows.Forms.TextBox()
        Me.TextBox1292 = New System.Windows.Forms.TextBox()
        Me.TextBox1294 = New System.Windows.Forms.TextBox()
        Me.TextBox1291 = New System.Windows.Forms.TextBox()
        Me.TextBox1293 = New System.Windows.Forms.TextBox()
        Me.TextBox1288 = New System.Windows.Forms.TextBox()
        Me.TextBox1290 = New System.Windows.Forms.TextBox()
        Me.TextBox1287 = New System.Windows.Forms.TextBox()
        Me.TextBox1289 = New System.Windows.Forms.TextBox()
        Me.TextBox1284 = New System.Windows.Forms.TextBox()
        Me.TextBox1286 = New System.Windows.Forms.TextBox()
        Me.TextBox1283 = New System.Windows.Forms.TextBox()
        Me.TextBox1285 = New System.Windows.Forms.TextBox()
        Me.TextBox1280 = New System.Windows.Forms.TextBox()
        Me.TextBox1282 = New System.Windows.Forms.TextBox()
        Me.TextBox1279 = New System.Windows.Forms.TextBox()
        Me.TextBox1281 = New System.Windows.Forms.TextBox()
        Me.TextBox1276 = New System.Windows.Forms.TextBox()
        Me.TextBox1278 = New System.Windows.Forms.TextBox()
        Me.TextBox1275 = New System.Windows.Forms.TextBox()
        Me.TextBox1277 = New System.Windows.Forms.TextBox()
        Me.TextBox1272 = New System.Windows.Forms.TextBox()
        Me.TextBox1274 = New System.Windows.Forms.TextBox()
        Me.TextBox1271 = New System.Windows.Forms.TextBox()
        Me.TextBox1273 = New System.Windows.Forms.TextBox()
        Me.TextBox1268 = New System.Windows.Forms.TextBox()
        Me.TextBox1270 = New System.Windows.Forms.TextBox()
        Me.TextBox1267 = New System.Windows.Forms.TextBox()
        Me.TextBox1269 = New System.Windows.Forms.TextBox()
        Me.TextBox1264 = New System.Windows.Forms.TextBox()
        Me.TextBox1266 = New System.Windows.Forms.TextBox()
        Me.TextBox1263 = New System.Windows.Forms.TextBox()
        Me.TextBox1265 = New System.Windows.Forms.TextBox()
        Me.TextBox1260 = New System.Windows.Forms.TextBox()
        Me.TextBox1262 = New System.Windows.Forms.TextBox()
        Me.TextBox1259 = New System.Windows.Forms.TextBox()
        Me.TextBox1261 = New System.Windows.Forms.TextBox()
        Me.TextBox1256 = New System.Windows.Forms.TextBox()
        Me.TextBox1258 = New System.Windows.Forms.TextBox()
        Me.TextBox1255 = New System.Windows.Forms.TextBox()
        Me.TextBox1257 = New System.Windows.Forms.TextBox()
        Me.Label1207 = New System.Windows.Forms.Label()
        Me.Label1208 = New System.Windows.Forms.Label()
        Me.Label1210 = New System.Windows.Forms.Label()
        Me.TextBox1252 = New System.Windows.Forms.TextBox()
        Me.TextBox1254 = New System.Windows.Forms.TextBox()
        Me.TextBox1251 = New System.Windows.Forms.TextBox()
        Me.Label1209 = New System.Windows.Forms.Label()
        Me.TextBox1253 = New System.Windows.Forms.TextBox()
        Me.TextBox1250 = New System.Windows.Forms.TextBox()
        Me.Label1206 = New System.Windows.Forms.Label()
        Me.PictureBox1201 = New System.Windows.Forms.PictureBox()
        Me.Button1202 = New System.Windows.Forms.Button()
        Me.Button1201 = New System.Windows.Forms.Button()
        Me.Button1203 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.TabControl11201.SuspendLayout()
        Me.TabPage1201.SuspendLayout()
        Me.TabPage1202.SuspendLayout()
        CType(Me.PictureBox1201, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        Me.TabControl11201.Controls.Add(Me.TabPage1201)
        Me.TabControl11201.Controls.Add(Me.TabPage1202)
        Me.TabControl11201.Location = New System.Drawing.Point(8, 48)
        Me.TabControl11201.Name = "TabControl11201"
        Me.TabControl11201.SelectedIndex = 0
        Me.TabControl11201.Size = New System.Drawing.Size(344, 416)
        Me.TabControl11201.TabIndex = 0
        Me.TabPage1201.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage1201.Controls.Add(Me.TextBox1247)
        Me.TabPage1201.Controls.Add(Me.TextBox1249)
        Me.TabPage1201.Controls.Add(Me.TextBox1246)
        Me.TabPage1201.Controls.Add(Me.TextBox1248)
        Me.TabPage1201.Controls.Add(Me.TextBox1243)
        Me.TabPage1201.Controls.Add(Me.TextBox1245)
        Me.TabPage1201.Controls.Add(Me.TextBox1242)
        Me.TabPage1201.Controls.Add(Me.TextBox1244)
        Me.TabPage1201.Controls.Add(Me.TextBox1239)
        Me.TabPage1201.Controls.Add(Me.TextBox1241)
        Me.TabPage1201.Controls.Add(Me.TextBox1238)
        Me.TabPage1201.Controls.Add(Me.TextBox1240)
        Me.TabPage1201.Controls.Add(Me.TextBox1235)
        Me.TabPage1201.Controls.Add(Me.TextBox1237)
        Me.TabPage1201.Controls.Add(Me.TextBox1234)
        Me.TabPage1201.Controls.Add(Me.TextBox1236)
        Me.TabPage1201.Controls.Add(Me.TextBox1231)
        Me.TabPage1201.Controls.Add(Me.TextBox1233)
        Me.TabPage1201.Controls.Add(Me.TextBox1230)
        Me.TabPage1201.Controls.Add(Me.TextBox1232)
        Me.TabPage1201.Controls.Add(Me.TextBox1227)
        Me.TabPage1201.Controls.Add(Me.TextBox1229)
        Me.TabPage1201.Controls.Add(Me.TextBox1226)
        Me.TabPage1201.Controls.Add(Me.TextBox1228)
        Me.TabPage1201.Controls.Add(Me.TextBox1223)
        Me.TabPage1201.Controls.Add(Me.TextBox1225)
        Me.TabPage1201.Controls.Add(Me.TextBox1222)
        Me.TabPage1201.Controls.Add(Me.TextBox1224)
        Me.TabPage1201.Controls.Add(Me.TextBox1219)
        Me.TabPage1201.Controls.Add(Me.TextBox1221)
        Me.TabPage1201.Controls.Add(Me.TextBox1218)
        Me.TabPage1201.Controls.Add(Me.TextBox1220)
        Me.TabPage1201.Controls.Add(Me.TextBox1215)
        Me.TabPage1201.Controls.Add(Me.TextBox1217)
        Me.TabPage1201.Controls.Add(Me.TextBox1214)
        Me.TabPage1201.Controls.Add(Me.TextBox1216)
        Me.TabPage1201.Controls.Add(Me.TextBox1211)
        Me.TabPage1201.Controls.Add(Me.TextBox1213)
        Me.TabPage1201.Controls.Add(Me.TextBox1210)
        Me.TabPage1201.Controls.Add(Me.TextBox1212)
        Me.TabPage1201.Controls.Add(Me.TextBox1207)
        Me.TabPage1201.Controls.Add(Me.TextBox1209)
        Me.TabPage1201.Controls.Add(Me.TextBox1206)
        Me.TabPage1201.Controls.Add(Me.TextBox1208)
        Me.TabPage1201.Controls.Add(Me.Label1202)
        Me.TabPage1201.Controls.Add(Me.Label1203)
        Me.TabPage1201.Controls.Add(Me.Label1205)
        Me.TabPage1201.Controls.Add(Me.TextBox1203)
        Me.TabPage1201.Controls.Add(Me.TextBox1205)
        Me.TabPage1201.Controls.Add(Me.TextBox1202)
        Me.TabPage1201.Controls.Add(Me.Label1204)
        Me.TabPage1201.Controls.Add(Me.TextBox1204)
        Me.TabPage1201.Controls.Add(Me.TextBox1201)
        Me.TabPage1201.Controls.Add(Me.Label1201)
        Me.TabPage1201.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabPage1201.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1201.Name = "TabPage1201"
        Me.TabPage1201.Size = New System.Drawing.Size(336, 390)
        Me.TabPage1201.TabIndex = 0
        Me.TabPage1201.Text = "定常状態"
        Me.TextBox1247.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1247.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1247.Location = New System.Drawing.Point(80, 352)
        Me.TextBox1247.Multiline = True
        Me.TextBox1247.Name = "TextBox1247"
        Me.TextBox1247.ReadOnly = True
        Me.TextBox1247.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1247.TabIndex = 46
        Me.TextBox1247.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1249.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1249.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1249.Location = New System.Drawing.Point(240, 352)
        Me.TextBox1249.Multiline = True
        Me.TextBox1249.Name = "TextBox1249"
        Me.TextBox1249.ReadOnly = True
        Me.TextBox1249.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1249.TabIndex = 48
        Me.TextBox1249.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1246.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1246.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1246.Location = New System.Drawing.Point(16, 352)
        Me.TextBox1246.Multiline = True
        Me.TextBox1246.Name = "TextBox1246"
        Me.TextBox1246.ReadOnly = True
        Me.TextBox1246.Size = New System.Drawing.Size(64, 24)
        Me.TextBox1246.TabIndex = 45
        Me.TextBox1246.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1248.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1248.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1248.Location = New System.Drawing.Point(160, 352)
        Me.TextBox1248.Multiline = True
        Me.TextBox1248.Name = "TextBox1248"
        Me.TextBox1248.ReadOnly = True
        Me.TextBox1248.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1248.TabIndex = 47
        Me.TextBox1248.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1243.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1243.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1243.Location = New System.Drawing.Point(80, 328)
        Me.TextBox1243.Multiline = True
        Me.TextBox1243.Name = "TextBox1243"
        Me.TextBox1243.ReadOnly = True
        Me.TextBox1243.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1243.TabIndex = 42
        Me.TextBox1243.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1245.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1245.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1245.Location = New System.Drawing.Point(240, 328)
        Me.TextBox1245.Multiline = True
        Me.TextBox1245.Name = "TextBox1245"
        Me.TextBox1245.ReadOnly = True
        Me.TextBox1245.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1245.TabIndex = 44
        Me.TextBox1245.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1242.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1242.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1242.Location = New System.Drawing.Point(16, 328)
        Me.TextBox1242.Multiline = True
        Me.TextBox1242.Name = "TextBox1242"
        Me.TextBox1242.ReadOnly = True
        Me.TextBox1242.Size = New System.Drawing.Size(64, 24)
        Me.TextBox1242.TabIndex = 41
        Me.TextBox1242.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1244.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1244.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1244.Location = New System.Drawing.Point(160, 328)
        Me.TextBox1244.Multiline = True
        Me.TextBox1244.Name = "TextBox1244"
        Me.TextBox1244.ReadOnly = True
        Me.TextBox1244.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1244.TabIndex = 43
        Me.TextBox1244.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1239.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1239.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1239.Location = New System.Drawing.Point(80, 304)
        Me.TextBox1239.Multiline = True
        Me.TextBox1239.Name = "TextBox1239"
        Me.TextBox1239.ReadOnly = True
        Me.TextBox1239.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1239.TabIndex = 38
        Me.TextBox1239.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1241.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1241.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1241.Location = New System.Drawing.Point(240, 304)
        Me.TextBox1241.Multiline = True
        Me.TextBox1241.Name = "TextBox1241"
        Me.TextBox1241.ReadOnly = True
        Me.TextBox1241.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1241.TabIndex = 40
        Me.TextBox1241.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1238.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1238.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1238.Location = New System.Drawing.Point(16, 304)
        Me.TextBox1238.Multiline = True
        Me.TextBox1238.Name = "TextBox1238"
        Me.TextBox1238.ReadOnly = True
        Me.TextBox1238.Size = New System.Drawing.Size(64, 24)
        Me.TextBox1238.TabIndex = 37
        Me.TextBox1238.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1240.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1240.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1240.Location = New System.Drawing.Point(160, 304)
        Me.TextBox1240.Multiline = True
        Me.TextBox1240.Name = "TextBox1240"
        Me.TextBox1240.ReadOnly = True
        Me.TextBox1240.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1240.TabIndex = 39
        Me.TextBox1240.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1235.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1235.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1235.Location = New System.Drawing.Point(80, 280)
        Me.TextBox1235.Multiline = True
        Me.TextBox1235.Name = "TextBox1235"
        Me.TextBox1235.ReadOnly = True
        Me.TextBox1235.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1235.TabIndex = 34
        Me.TextBox1235.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1237.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1237.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1237.Location = New System.Drawing.Point(240, 280)
        Me.TextBox1237.Multiline = True
        Me.TextBox1237.Name = "TextBox1237"
        Me.TextBox1237.ReadOnly = True
        Me.TextBox1237.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1237.TabIndex = 36
        Me.TextBox1237.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1234.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1234.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1234.Location = New System.Drawing.Point(16, 280)
        Me.TextBox1234.Multiline = True
        Me.TextBox1234.Name = "TextBox1234"
        Me.TextBox1234.ReadOnly = True
        Me.TextBox1234.Size = New System.Drawing.Size(64, 24)
        Me.TextBox1234.TabIndex = 33
        Me.TextBox1234.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1236.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1236.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1236.Location = New System.Drawing.Point(160, 280)
        Me.TextBox1236.Multiline = True
        Me.TextBox1236.Name = "TextBox1236"
        Me.TextBox1236.ReadOnly = True
        Me.TextBox1236.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1236.TabIndex = 35
        Me.TextBox1236.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1231.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1231.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1231.Location = New System.Drawing.Point(80, 256)
        Me.TextBox1231.Multiline = True
        Me.TextBox1231.Name = "TextBox1231"
        Me.TextBox1231.ReadOnly = True
        Me.TextBox1231.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1231.TabIndex = 30
        Me.TextBox1231.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1233.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1233.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1233.Location = New System.Drawing.Point(240, 256)
        Me.TextBox1233.Multiline = True
        Me.TextBox1233.Name = "TextBox1233"
        Me.TextBox1233.ReadOnly = True
        Me.TextBox1233.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1233.TabIndex = 32
        Me.TextBox1233.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1230.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1230.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1230.Location = New System.Drawing.Point(16, 256)
        Me.TextBox1230.Multiline = True
        Me.TextBox1230.Name = "TextBox1230"
        Me.TextBox1230.ReadOnly = True
        Me.TextBox1230.Size = New System.Drawing.Size(64, 24)
        Me.TextBox1230.TabIndex = 29
        Me.TextBox1230.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1232.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1232.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1232.Location = New System.Drawing.Point(160, 256)
        Me.TextBox1232.Multiline = True
        Me.TextBox1232.Name = "TextBox1232"
        Me.TextBox1232.ReadOnly = True
        Me.TextBox1232.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1232.TabIndex = 31
        Me.TextBox1232.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1227.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1227.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1227.Location = New System.Drawing.Point(80, 232)
        Me.TextBox1227.Multiline = True
        Me.TextBox1227.Name = "TextBox1227"
        Me.TextBox1227.ReadOnly = True
        Me.TextBox1227.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1227.TabIndex = 26
        Me.TextBox1227.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1229.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1229.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1229.Location = New System.Drawing.Point(240, 232)
        Me.TextBox1229.Multiline = True
        Me.TextBox1229.Name = "TextBox1229"
        Me.TextBox1229.ReadOnly = True
        Me.TextBox1229.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1229.TabIndex = 28
        Me.TextBox1229.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1226.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1226.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1226.Location = New System.Drawing.Point(16, 232)
        Me.TextBox1226.Multiline = True
        Me.TextBox1226.Name = "TextBox1226"
        Me.TextBox1226.ReadOnly = True
        Me.TextBox1226.Size = New System.Drawing.Size(64, 24)
        Me.TextBox1226.TabIndex = 25
        Me.TextBox1226.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1228.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1228.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1228.Location = New System.Drawing.Point(160, 232)
        Me.TextBox1228.Multiline = True
        Me.TextBox1228.Name = "TextBox1228"
        Me.TextBox1228.ReadOnly = True
        Me.TextBox1228.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1228.TabIndex = 27
        Me.TextBox1228.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1223.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1223.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1223.Location = New System.Drawing.Point(80, 208)
        Me.TextBox1223.Multiline = True
        Me.TextBox1223.Name = "TextBox1223"
        Me.TextBox1223.ReadOnly = True
        Me.TextBox1223.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1223.TabIndex = 22
        Me.TextBox1223.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1225.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1225.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1225.Location = New System.Drawing.Point(240, 208)
        Me.TextBox1225.Multiline = True
        Me.TextBox1225.Name = "TextBox1225"
        Me.TextBox1225.ReadOnly = True
        Me.TextBox1225.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1225.TabIndex = 24
        Me.TextBox1225.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1222.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1222.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1222.Location = New System.Drawing.Point(16, 208)
        Me.TextBox1222.Multiline = True
        Me.TextBox1222.Name = "TextBox1222"
        Me.TextBox1222.ReadOnly = True
        Me.TextBox1222.Size = New System.Drawing.Size(64, 24)
        Me.TextBox1222.TabIndex = 21
        Me.TextBox1222.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1224.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1224.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1224.Location = New System.Drawing.Point(160, 208)
        Me.TextBox1224.Multiline = True
        Me.TextBox1224.Name = "TextBox1224"
        Me.TextBox1224.ReadOnly = True
        Me.TextBox1224.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1224.TabIndex = 23
        Me.TextBox1224.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1219.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1219.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1219.Location = New System.Drawing.Point(80, 184)
        Me.TextBox1219.Multiline = True
        Me.TextBox1219.Name = "TextBox1219"
        Me.TextBox1219.ReadOnly = True
        Me.TextBox1219.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1219.TabIndex = 18
        Me.TextBox1219.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1221.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1221.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1221.Location = New System.Drawing.Point(240, 184)
        Me.TextBox1221.Multiline = True
        Me.TextBox1221.Name = "TextBox1221"
        Me.TextBox1221.ReadOnly = True
        Me.TextBox1221.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1221.TabIndex = 20
        Me.TextBox1221.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1218.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1218.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1218.Location = New System.Drawing.Point(16, 184)
        Me.TextBox1218.Multiline = True
        Me.TextBox1218.Name = "TextBox1218"
        Me.TextBox1218.ReadOnly = True
        Me.TextBox1218.Size = New System.Drawing.Size(64, 24)
        Me.TextBox1218.TabIndex = 17
        Me.TextBox1218.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1220.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1220.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1220.Location = New System.Drawing.Point(160, 184)
        Me.TextBox1220.Multiline = True
        Me.TextBox1220.Name = "TextBox1220"
        Me.TextBox1220.ReadOnly = True
        Me.TextBox1220.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1220.TabIndex = 19
        Me.TextBox1220.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1215.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1215.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1215.Location = New System.Drawing.Point(80, 160)
        Me.TextBox1215.Multiline = True
        Me.TextBox1215.Name = "TextBox1215"
        Me.TextBox1215.ReadOnly = True
        Me.TextBox1215.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1215.TabIndex = 14
        Me.TextBox1215.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1217.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1217.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1217.Location = New System.Drawing.Point(240, 160)
        Me.TextBox1217.Multiline = True
        Me.TextBox1217.Name = "TextBox1217"
        Me.TextBox1217.ReadOnly = True
        Me.TextBox1217.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1217.TabIndex = 16
        Me.TextBox1217.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1214.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1214.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1214.Location = New System.Drawing.Point(16, 160)
        Me.TextBox1214.Multiline = True
        Me.TextBox1214.Name = "TextBox1214"
        Me.TextBox1214.ReadOnly = True
        Me.TextBox1214.Size = New System.Drawing.Size(64, 24)
        Me.TextBox1214.TabIndex = 13
        Me.TextBox1214.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1216.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1216.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1216.Location = New System.Drawing.Point(160, 160)
        Me.TextBox1216.Multiline = True
        Me.TextBox1216.Name = "TextBox1216"
        Me.TextBox1216.ReadOnly = True
        Me.TextBox1216.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1216.TabIndex = 15
        Me.TextBox1216.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1211.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1211.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1211.Location = New System.Drawing.Point(80, 136)
        Me.TextBox1211.Multiline = True
        Me.TextBox1211.Name = "TextBox1211"
        Me.TextBox1211.ReadOnly = True
        Me.TextBox1211.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1211.TabIndex = 10
        Me.TextBox1211.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1213.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1213.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1213.Location = New System.Drawing.Point(240, 136)
        Me.TextBox1213.Multiline = True
        Me.TextBox1213.Name = "TextBox1213"
        Me.TextBox1213.ReadOnly = True
        Me.TextBox1213.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1213.TabIndex = 12
        Me.TextBox1213.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1210.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1210.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1210.Location = New System.Drawing.Point(16, 136)
        Me.TextBox1210.Multiline = True
        Me.TextBox1210.Name = "TextBox1210"
        Me.TextBox1210.ReadOnly = True
        Me.TextBox1210.Size = New System.Drawing.Size(64, 24)
        Me.TextBox1210.TabIndex = 9
        Me.TextBox1210.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1212.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1212.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1212.Location = New System.Drawing.Point(160, 136)
        Me.TextBox1212.Multiline = True
        Me.TextBox1212.Name = "TextBox1212"
        Me.TextBox1212.ReadOnly = True
        Me.TextBox1212.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1212.TabIndex = 11
        Me.TextBox1212.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1207.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1207.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1207.Location = New System.Drawing.Point(80, 112)
        Me.TextBox1207.Multiline = True
        Me.TextBox1207.Name = "TextBox1207"
        Me.TextBox1207.ReadOnly = True
        Me.TextBox1207.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1207.TabIndex = 6
        Me.TextBox1207.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1209.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1209.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1209.Location = New System.Drawing.Point(240, 112)
        Me.TextBox1209.Multiline = True
        Me.TextBox1209.Name = "TextBox1209"
        Me.TextBox1209.ReadOnly = True
        Me.TextBox1209.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1209.TabIndex = 8
        Me.TextBox1209.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1206.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1206.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1206.Location = New System.Drawing.Point(16, 112)
        Me.TextBox1206.Multiline = True
        Me.TextBox1206.Name = "TextBox1206"
        Me.TextBox1206.ReadOnly = True
        Me.TextBox1206.Size = New System.Drawing.Size(64, 24)
        Me.TextBox1206.TabIndex = 5
        Me.TextBox1206.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1208.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1208.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1208.Location = New System.Drawing.Point(160, 112)
        Me.TextBox1208.Multiline = True
        Me.TextBox1208.Name = "TextBox1208"
        Me.TextBox1208.ReadOnly = True
        Me.TextBox1208.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1208.TabIndex = 7
        Me.TextBox1208.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Label1202.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1202.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1202.Location = New System.Drawing.Point(16, 56)
        Me.Label1202.Name = "Label1202"
        Me.Label1202.Size = New System.Drawing.Size(64, 32)
        Me.Label1202.TabIndex = 152
        Me.Label1202.Text = "ポイント　No"
        Me.Label1202.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1203.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1203.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1203.Location = New System.Drawing.Point(80, 56)
        Me.Label1203.Name = "Label1203"
        Me.Label1203.Size = New System.Drawing.Size(80, 32)
        Me.Label1203.TabIndex = 153
        Me.Label1203.Text = "X座標　　　　X(m)"
        Me.Label1203.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1205.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1205.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1205.Location = New System.Drawing.Point(240, 56)
        Me.Label1205.Name = "Label1205"
        Me.Label1205.Size = New System.Drawing.Size(80, 32)
        Me.Label1205.TabIndex = 156
        Me.Label1205.Text = "水位低下量Sx(m)"
        Me.Label1205.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TextBox1203.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1203.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1203.Location = New System.Drawing.Point(80, 88)
        Me.TextBox1203.Multiline = True
        Me.TextBox1203.Name = "TextBox1203"
        Me.TextBox1203.ReadOnly = True
        Me.TextBox1203.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1203.TabIndex = 2
        Me.TextBox1203.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1205.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1205.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1205.Location = New System.Drawing.Point(240, 88)
        Me.TextBox1205.Multiline = True
        Me.TextBox1205.Name = "TextBox1205"
        Me.TextBox1205.ReadOnly = True
        Me.TextBox1205.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1205.TabIndex = 4
        Me.TextBox1205.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1202.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1202.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1202.Location = New System.Drawing.Point(16, 88)
        Me.TextBox1202.Multiline = True
        Me.TextBox1202.Name = "TextBox1202"
        Me.TextBox1202.ReadOnly = True
        Me.TextBox1202.Size = New System.Drawing.Size(64, 24)
        Me.TextBox1202.TabIndex = 1
        Me.TextBox1202.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Label1204.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1204.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1204.Location = New System.Drawing.Point(160, 56)
        Me.Label1204.Name = "Label1204"
        Me.Label1204.Size = New System.Drawing.Size(80, 32)
        Me.Label1204.TabIndex = 155
        Me.Label1204.Text = "Y座標　　　　　Y(m)"
        Me.Label1204.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TextBox1204.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1204.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1204.Location = New System.Drawing.Point(160, 88)
        Me.TextBox1204.Multiline = True
        Me.TextBox1204.Name = "TextBox1204"
        Me.TextBox1204.ReadOnly = True
        Me.TextBox1204.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1204.TabIndex = 3
        Me.TextBox1204.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1201.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1201.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1201.Location = New System.Drawing.Point(232, 16)
        Me.TextBox1201.Multiline = True
        Me.TextBox1201.Name = "TextBox1201"
        Me.TextBox1201.ReadOnly = True
        Me.TextBox1201.Size = New System.Drawing.Size(88, 24)
        Me.TextBox1201.TabIndex = 0
        Me.TextBox1201.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Label1201.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1201.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1201.Location = New System.Drawing.Point(16, 16)
        Me.Label1201.Name = "Label1201"
        Me.Label1201.Size = New System.Drawing.Size(216, 24)
        Me.Label1201.TabIndex = 14
        Me.Label1201.Text = "計画地下水位低下量   S (m)"
        Me.Label1201.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TabPage1202.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage1202.Controls.Add(Me.TextBox1296)
        Me.TabPage1202.Controls.Add(Me.TextBox1298)
        Me.TabPage1202.Controls.Add(Me.TextBox1295)
        Me.TabPage1202.Controls.Add(Me.TextBox1297)
        Me.TabPage1202.Controls.Add(Me.TextBox1292)
        Me.TabPage1202.Controls.Add(Me.TextBox1294)
        Me.TabPage1202.Controls.Add(Me.TextBox1291)
        Me.TabPage1202.Controls.Add(Me.TextBox1293)
        Me.TabPage1202.Controls.Add(Me.TextBox1288)
        Me.TabPage1202.Controls.Add(Me.TextBox1290)
        Me.TabPage1202.Controls.Add(Me.TextBox1287)
        Me.TabPage1202.Controls.Add(Me.TextBox1289)
        Me.TabPage1202.Controls.Add(Me.TextBox1284)
        Me.TabPage1202.Controls.Add(Me.TextBox1286)
        Me.TabPage1202.Controls.Add(Me.TextBox1283)
        Me.TabPage1202.Controls.Add(Me.TextBox1285)
        Me.TabPage1202.Controls.Add(Me.TextBox1280)
        Me.TabPage1202.Controls.Add(Me.TextBox1282)
        Me.TabPage1202.Controls.Add(Me.TextBox1279)
        Me.TabPage1202.Controls.Add(Me.TextBox1281)
        Me.TabPage1202.Controls.Add(Me.TextBox1276)
        Me.TabPage1202.Controls.Add(Me.TextBox1278)
        Me.TabPage1202.Controls.Add(Me.TextBox1275)
        Me.TabPage1202.Controls.Add(Me.TextBox1277)
        Me.TabPage1202.Controls.Add(Me.TextBox1272)
        Me.TabPage1202.Controls.Add(Me.TextBox1274)
        Me.TabPage1202.Controls.Add(Me.TextBox1271)
        Me.TabPage1202.Controls.Add(Me.TextBox1273)
        Me.TabPage1202.Controls.Add(Me.TextBox1268)
        Me.TabPage1202.Controls.Add(Me.TextBox1270)
        Me.TabPage1202.Controls.Add(Me.TextBox1267)
        Me.TabPage1202.Controls.Add(Me.TextBox1269)
        Me.TabPage1202.Controls.Add(Me.TextBox1264)
        Me.TabPage1202.Controls.Add(Me.TextBox1266)
        Me.TabPage1202.Controls.Add(Me.TextBox1263)
        Me.TabPage1202.Controls.Add(Me.TextBox1265)
        Me.TabPage1202.Controls.Add(Me.TextBox1260)
        Me.TabPage1202.Controls.Add(Me.TextBox1262)
        Me.TabPage1202.Controls.Add(Me.TextBox1259)
        Me.TabPage1202.Controls.Add(Me.TextBox1261)
        Me.TabPage1202.Controls.Add(Me.TextBox1256)
        Me.TabPage1202.Controls.Add(Me.TextBox1258)
        Me.TabPage1202.Controls.Add(Me.TextBox1255)
        Me.TabPage1202.Controls.Add(Me.TextBox1257)
        Me.TabPage1202.Controls.Add(Me.Label1207)
        Me.TabPage1202.Controls.Add(Me.Label1208)
        Me.TabPage1202.Controls.Add(Me.Label1210)
        Me.TabPage1202.Controls.Add(Me.TextBox1252)
        Me.TabPage1202.Controls.Add(Me.TextBox1254)
        Me.TabPage1202.Controls.Add(Me.TextBox1251)
        Me.TabPage1202.Controls.Add(Me.Label1209)
        Me.TabPage1202.Controls.Add(Me.TextBox1253)
        Me.TabPage1202.Controls.Add(Me.TextBox1250)
        Me.TabPage1202.Controls.Add(Me.Label1206)
        Me.TabPage1202.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabPage1202.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1202.Name = "TabPage1202"
        Me.TabPage1202.Size = New System.Drawing.Size(336, 390)
        Me.TabPage1202.TabIndex = 1
        Me.TabPage1202.Text = "非定常状態"
        Me.TextBox1296.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1296.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1296.Location = New System.Drawing.Point(80, 352)
        Me.TextBox1296.Multiline = True
        Me.TextBox1296.Name = "TextBox1296"
        Me.TextBox1296.ReadOnly = True
        Me.TextBox1296.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1296.TabIndex = 46
        Me.TextBox1296.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1298.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1298.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1298.Location = New System.Drawing.Point(240, 352)
        Me.TextBox1298.Multiline = True
        Me.TextBox1298.Name = "TextBox1298"
        Me.TextBox1298.ReadOnly = True
        Me.TextBox1298.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1298.TabIndex = 48
        Me.TextBox1298.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1295.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1295.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1295.Location = New System.Drawing.Point(16, 352)
        Me.TextBox1295.Multiline = True
        Me.TextBox1295.Name = "TextBox1295"
        Me.TextBox1295.ReadOnly = True
        Me.TextBox1295.Size = New System.Drawing.Size(64, 24)
        Me.TextBox1295.TabIndex = 45
        Me.TextBox1295.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1297.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1297.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1297.Location = New System.Drawing.Point(160, 352)
        Me.TextBox1297.Multiline = True
        Me.TextBox1297.Name = "TextBox1297"
        Me.TextBox1297.ReadOnly = True
        Me.TextBox1297.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1297.TabIndex = 47
        Me.TextBox1297.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1292.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1292.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1292.Location = New System.Drawing.Point(80, 328)
        Me.TextBox1292.Multiline = True
        Me.TextBox1292.Name = "TextBox1292"
        Me.TextBox1292.ReadOnly = True
        Me.TextBox1292.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1292.TabIndex = 42
        Me.TextBox1292.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1294.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1294.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1294.Location = New System.Drawing.Point(240, 328)
        Me.TextBox1294.Multiline = True
        Me.TextBox1294.Name = "TextBox1294"
        Me.TextBox1294.ReadOnly = True
        Me.TextBox1294.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1294.TabIndex = 44
        Me.TextBox1294.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1291.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1291.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1291.Location = New System.Drawing.Point(16, 328)
        Me.TextBox1291.Multiline = True
        Me.TextBox1291.Name = "TextBox1291"
        Me.TextBox1291.ReadOnly = True
        Me.TextBox1291.Size = New System.Drawing.Size(64, 24)
        Me.TextBox1291.TabIndex = 41
        Me.TextBox1291.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1293.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1293.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1293.Location = New System.Drawing.Point(160, 328)
        Me.TextBox1293.Multiline = True
        Me.TextBox1293.Name = "TextBox1293"
        Me.TextBox1293.ReadOnly = True
        Me.TextBox1293.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1293.TabIndex = 43
        Me.TextBox1293.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1288.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1288.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1288.Location = New System.Drawing.Point(80, 304)
        Me.TextBox1288.Multiline = True
        Me.TextBox1288.Name = "TextBox1288"
        Me.TextBox1288.ReadOnly = True
        Me.TextBox1288.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1288.TabIndex = 38
        Me.TextBox1288.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1290.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1290.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1290.Location = New System.Drawing.Point(240, 304)
        Me.TextBox1290.Multiline = True
        Me.TextBox1290.Name = "TextBox1290"
        Me.TextBox1290.ReadOnly = True
        Me.TextBox1290.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1290.TabIndex = 40
        Me.TextBox1290.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1287.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1287.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1287.Location = New System.Drawing.Point(16, 304)
        Me.TextBox1287.Multiline = True
        Me.TextBox1287.Name = "TextBox1287"
        Me.TextBox1287.ReadOnly = True
        Me.TextBox1287.Size = New System.Drawing.Size(64, 24)
        Me.TextBox1287.TabIndex = 37
        Me.TextBox1287.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1289.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1289.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1289.Location = New System.Drawing.Point(160, 304)
        Me.TextBox1289.Multiline = True
        Me.TextBox1289.Name = "TextBox1289"
        Me.TextBox1289.ReadOnly = True
        Me.TextBox1289.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1289.TabIndex = 39
        Me.TextBox1289.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1284.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1284.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1284.Location = New System.Drawing.Point(80, 280)
        Me.TextBox1284.Multiline = True
        Me.TextBox1284.Name = "TextBox1284"
        Me.TextBox1284.ReadOnly = True
        Me.TextBox1284.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1284.TabIndex = 34
        Me.TextBox1284.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1286.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1286.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1286.Location = New System.Drawing.Point(240, 280)
        Me.TextBox1286.Multiline = True
        Me.TextBox1286.Name = "TextBox1286"
        Me.TextBox1286.ReadOnly = True
        Me.TextBox1286.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1286.TabIndex = 36
        Me.TextBox1286.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1283.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1283.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1283.Location = New System.Drawing.Point(16, 280)
        Me.TextBox1283.Multiline = True
        Me.TextBox1283.Name = "TextBox1283"
        Me.TextBox1283.ReadOnly = True
        Me.TextBox1283.Size = New System.Drawing.Size(64, 24)
        Me.TextBox1283.TabIndex = 33
        Me.TextBox1283.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1285.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1285.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1285.Location = New System.Drawing.Point(160, 280)
        Me.TextBox1285.Multiline = True
        Me.TextBox1285.Name = "TextBox1285"
        Me.TextBox1285.ReadOnly = True
        Me.TextBox1285.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1285.TabIndex = 35
        Me.TextBox1285.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1280.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1280.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1280.Location = New System.Drawing.Point(80, 256)
        Me.TextBox1280.Multiline = True
        Me.TextBox1280.Name = "TextBox1280"
        Me.TextBox1280.ReadOnly = True
        Me.TextBox1280.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1280.TabIndex = 30
        Me.TextBox1280.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1282.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1282.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1282.Location = New System.Drawing.Point(240, 256)
        Me.TextBox1282.Multiline = True
        Me.TextBox1282.Name = "TextBox1282"
        Me.TextBox1282.ReadOnly = True
        Me.TextBox1282.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1282.TabIndex = 32
        Me.TextBox1282.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1279.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1279.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1279.Location = New System.Drawing.Point(16, 256)
        Me.TextBox1279.Multiline = True
        Me.TextBox1279.Name = "TextBox1279"
        Me.TextBox1279.ReadOnly = True
        Me.TextBox1279.Size = New System.Drawing.Size(64, 24)
        Me.TextBox1279.TabIndex = 29
        Me.TextBox1279.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1281.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1281.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1281.Location = New System.Drawing.Point(160, 256)
        Me.TextBox1281.Multiline = True
        Me.TextBox1281.Name = "TextBox1281"
        Me.TextBox1281.ReadOnly = True
        Me.TextBox1281.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1281.TabIndex = 31
        Me.TextBox1281.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1276.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1276.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1276.Location = New System.Drawing.Point(80, 232)
        Me.TextBox1276.Multiline = True
        Me.TextBox1276.Name = "TextBox1276"
        Me.TextBox1276.ReadOnly = True
        Me.TextBox1276.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1276.TabIndex = 26
        Me.TextBox1276.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1278.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1278.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1278.Location = New System.Drawing.Point(240, 232)
        Me.TextBox1278.Multiline = True
        Me.TextBox1278.Name = "TextBox1278"
        Me.TextBox1278.ReadOnly = True
        Me.TextBox1278.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1278.TabIndex = 28
        Me.TextBox1278.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1275.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1275.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1275.Location = New System.Drawing.Point(16, 232)
        Me.TextBox1275.Multiline = True
        Me.TextBox1275.Name = "TextBox1275"
        Me.TextBox1275.ReadOnly = True
        Me.TextBox1275.Size = New System.Drawing.Size(64, 24)
        Me.TextBox1275.TabIndex = 25
        Me.TextBox1275.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1277.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1277.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1277.Location = New System.Drawing.Point(160, 232)
        Me.TextBox1277.Multiline = True
        Me.TextBox1277.Name = "TextBox1277"
        Me.TextBox1277.ReadOnly = True
        Me.TextBox1277.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1277.TabIndex = 27
        Me.TextBox1277.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1272.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1272.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1272.Location = New System.Drawing.Point(80, 208)
        Me.TextBox1272.Multiline = True
        Me.TextBox1272.Name = "TextBox1272"
        Me.TextBox1272.ReadOnly = True
        Me.TextBox1272.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1272.TabIndex = 22
        Me.TextBox1272.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1274.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1274.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1274.Location = New System.Drawing.Point(240, 208)
        Me.TextBox1274.Multiline = True
        Me.TextBox1274.Name = "TextBox1274"
        Me.TextBox1274.ReadOnly = True
        Me.TextBox1274.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1274.TabIndex = 24
        Me.TextBox1274.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1271.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1271.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1271.Location = New System.Drawing.Point(16, 208)
        Me.TextBox1271.Multiline = True
        Me.TextBox1271.Name = "TextBox1271"
        Me.TextBox1271.ReadOnly = True
        Me.TextBox1271.Size = New System.Drawing.Size(64, 24)
        Me.TextBox1271.TabIndex = 21
        Me.TextBox1271.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1273.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1273.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1273.Location = New System.Drawing.Point(160, 208)
        Me.TextBox1273.Multiline = True
        Me.TextBox1273.Name = "TextBox1273"
        Me.TextBox1273.ReadOnly = True
        Me.TextBox1273.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1273.TabIndex = 23
        Me.TextBox1273.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1268.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1268.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1268.Location = New System.Drawing.Point(80, 184)
        Me.TextBox1268.Multiline = True
        Me.TextBox1268.Name = "TextBox1268"
        Me.TextBox1268.ReadOnly = True
        Me.TextBox1268.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1268.TabIndex = 18
        Me.TextBox1268.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1270.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1270.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1270.Location = New System.Drawing.Point(240, 184)
        Me.TextBox1270.Multiline = True
        Me.TextBox1270.Name = "TextBox1270"
        Me.TextBox1270.ReadOnly = True
        Me.TextBox1270.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1270.TabIndex = 20
        Me.TextBox1270.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1267.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1267.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1267.Location = New System.Drawing.Point(16, 184)
        Me.TextBox1267.Multiline = True
        Me.TextBox1267.Name = "TextBox1267"
        Me.TextBox1267.ReadOnly = True
        Me.TextBox1267.Size = New System.Drawing.Size(64, 24)
        Me.TextBox1267.TabIndex = 17
        Me.TextBox1267.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1269.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1269.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1269.Location = New System.Drawing.Point(160, 184)
        Me.TextBox1269.Multiline = True
        Me.TextBox1269.Name = "TextBox1269"
        Me.TextBox1269.ReadOnly = True
        Me.TextBox1269.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1269.TabIndex = 19
        Me.TextBox1269.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1264.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1264.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1264.Location = New System.Drawing.Point(80, 160)
        Me.TextBox1264.Multiline = True
        Me.TextBox1264.Name = "TextBox1264"
        Me.TextBox1264.ReadOnly = True
        Me.TextBox1264.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1264.TabIndex = 14
        Me.TextBox1264.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1266.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1266.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1266.Location = New System.Drawing.Point(240, 160)
        Me.TextBox1266.Multiline = True
        Me.TextBox1266.Name = "TextBox1266"
        Me.TextBox1266.ReadOnly = True
        Me.TextBox1266.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1266.TabIndex = 16
        Me.TextBox1266.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1263.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1263.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1263.Location = New System.Drawing.Point(16, 160)
        Me.TextBox1263.Multiline = True
        Me.TextBox1263.Name = "TextBox1263"
        Me.TextBox1263.ReadOnly = True
        Me.TextBox1263.Size = New System.Drawing.Size(64, 24)
        Me.TextBox1263.TabIndex = 13
        Me.TextBox1263.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1265.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1265.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1265.Location = New System.Drawing.Point(160, 160)
        Me.TextBox1265.Multiline = True
        Me.TextBox1265.Name = "TextBox1265"
        Me.TextBox1265.ReadOnly = True
        Me.TextBox1265.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1265.TabIndex = 15
        Me.TextBox1265.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1260.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1260.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1260.Location = New System.Drawing.Point(80, 136)
        Me.TextBox1260.Multiline = True
        Me.TextBox1260.Name = "TextBox1260"
        Me.TextBox1260.ReadOnly = True
        Me.TextBox1260.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1260.TabIndex = 10
        Me.TextBox1260.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1262.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1262.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1262.Location = New System.Drawing.Point(240, 136)
        Me.TextBox1262.Multiline = True
        Me.TextBox1262.Name = "TextBox1262"
        Me.TextBox1262.ReadOnly = True
        Me.TextBox1262.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1262.TabIndex = 12
        Me.TextBox1262.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1259.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1259.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1259.Location = New System.Drawing.Point(16, 136)
        Me.TextBox1259.Multiline = True
        Me.TextBox1259.Name = "TextBox1259"
        Me.TextBox1259.ReadOnly = True
        Me.TextBox1259.Size = New System.Drawing.Size(64, 24)
        Me.TextBox1259.TabIndex = 9
        Me.TextBox1259.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1261.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1261.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1261.Location = New System.Drawing.Point(160, 136)
        Me.TextBox1261.Multiline = True
        Me.TextBox1261.Name = "TextBox1261"
        Me.TextBox1261.ReadOnly = True
        Me.TextBox1261.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1261.TabIndex = 11
        Me.TextBox1261.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1256.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1256.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1256.Location = New System.Drawing.Point(80, 112)
        Me.TextBox1256.Multiline = True
        Me.TextBox1256.Name = "TextBox1256"
        Me.TextBox1256.ReadOnly = True
        Me.TextBox1256.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1256.TabIndex = 6
        Me.TextBox1256.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1258.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1258.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1258.Location = New System.Drawing.Point(240, 112)
        Me.TextBox1258.Multiline = True
        Me.TextBox1258.Name = "TextBox1258"
        Me.TextBox1258.ReadOnly = True
        Me.TextBox1258.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1258.TabIndex = 8
        Me.TextBox1258.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1255.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1255.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1255.Location = New System.Drawing.Point(16, 112)
        Me.TextBox1255.Multiline = True
        Me.TextBox1255.Name = "TextBox1255"
        Me.TextBox1255.ReadOnly = True
        Me.TextBox1255.Size = New System.Drawing.Size(64, 24)
        Me.TextBox1255.TabIndex = 5
        Me.TextBox1255.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1257.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1257.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1257.Location = New System.Drawing.Point(160, 112)
        Me.TextBox1257.Multiline = True
        Me.TextBox1257.Name = "TextBox1257"
        Me.TextBox1257.ReadOnly = True
        Me.TextBox1257.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1257.TabIndex = 7
        Me.TextBox1257.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Label1207.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1207.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1207.Location = New System.Drawing.Point(16, 56)
        Me.Label1207.Name = "Label1207"
        Me.Label1207.Size = New System.Drawing.Size(64, 32)
        Me.Label1207.TabIndex = 207
        Me.Label1207.Text = "ポイント　No"
        Me.Label1207.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1208.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1208.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1208.Location = New System.Drawing.Point(80, 56)
        Me.Label1208.Name = "Label1208"
        Me.Label1208.Size = New System.Drawing.Size(80, 32)
        Me.Label1208.TabIndex = 208
        Me.Label1208.Text = "X座標　　　　X(m)"
        Me.Label1208.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1210.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1210.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1210.Location = New System.Drawing.Point(240, 56)
        Me.Label1210.Name = "Label1210"
        Me.Label1210.Size = New System.Drawing.Size(80, 32)
        Me.Label1210.TabIndex = 211
        Me.Label1210.Text = "水位低下量Sx(m)"
        Me.Label1210.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TextBox1252.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1252.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1252.Location = New System.Drawing.Point(80, 88)
        Me.TextBox1252.Multiline = True
        Me.TextBox1252.Name = "TextBox1252"
        Me.TextBox1252.ReadOnly = True
        Me.TextBox1252.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1252.TabIndex = 2
        Me.TextBox1252.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1254.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1254.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1254.Location = New System.Drawing.Point(240, 88)
        Me.TextBox1254.Multiline = True
        Me.TextBox1254.Name = "TextBox1254"
        Me.TextBox1254.ReadOnly = True
        Me.TextBox1254.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1254.TabIndex = 4
        Me.TextBox1254.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1251.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1251.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1251.Location = New System.Drawing.Point(16, 88)
        Me.TextBox1251.Multiline = True
        Me.TextBox1251.Name = "TextBox1251"
        Me.TextBox1251.ReadOnly = True
        Me.TextBox1251.Size = New System.Drawing.Size(64, 24)
        Me.TextBox1251.TabIndex = 1
        Me.TextBox1251.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Label1209.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1209.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1209.Location = New System.Drawing.Point(160, 56)
        Me.Label1209.Name = "Label1209"
        Me.Label1209.Size = New System.Drawing.Size(80, 32)
        Me.Label1209.TabIndex = 210
        Me.Label1209.Text = "Y座標　　　　　Y(m)"
        Me.Label1209.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TextBox1253.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1253.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1253.Location = New System.Drawing.Point(160, 88)
        Me.TextBox1253.Multiline = True
        Me.TextBox1253.Name = "TextBox1253"
        Me.TextBox1253.ReadOnly = True
        Me.TextBox1253.Size = New System.Drawing.Size(80, 24)
        Me.TextBox1253.TabIndex = 3
        Me.TextBox1253.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1250.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1250.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1250.Location = New System.Drawing.Point(232, 16)
        Me.TextBox1250.Multiline = True
        Me.TextBox1250.Name = "TextBox1250"
        Me.TextBox1250.ReadOnly = True
        Me.TextBox1250.Size = New System.Drawing.Size(88, 24)
        Me.TextBox1250.TabIndex = 0
        Me.TextBox1250.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Label1206.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1206.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1206.Location = New System.Drawing.Point(16, 16)
        Me.Label1206.Name = "Label1206"
        Me.Label1206.Size = New System.Drawing.Size(216, 24)
        Me.Label1206.TabIndex = 204
        Me.Label1206.Text = "計画地下水位低下量   S (m)"
        Me.Label1206.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PictureBox1201.Location = New System.Drawing.Point(2, 3)
        Me.PictureBox1201.Name = "PictureBox1201"
        Me.PictureBox1201.Size = New System.Drawing.Size(295, 370)
        Me.PictureBox1201.TabIndex = 203
        Me.PictureBox1201.TabStop = False
        Me.Button1202.BackColor = System.Drawing.SystemColors.Control
        Me.Button1202.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1202.Location = New System.Drawing.Point(568, 56)
        Me.Button1202.Name = "Button1202"
        Me.Button1202.Size = New System.Drawing.Size(80, 24)
        Me.Button1202.TabIndex = 2
        Me.Button1202.Text = "キャンセル"
        Me.Button1202.UseVisualStyleBackColor = False
        Me.Button1201.BackColor = System.Drawing.SystemColors.Control
        Me.Button1201.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button1201.Location = New System.Drawing.Point(568, 24)
        Me.Button1201.Name = "Button1201"
        Me.Button1201.Size = New System.Drawing.Size(80, 24)
        Me.Button1201.TabIndex = 1
        Me.Button1201.Text = "OK"
        Me.Button1201.UseVisualStyleBackColor = False
        Me.Button1203.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1203.Location = New System.Drawing.Point(16, 8)
        Me.Button1203.Name = "Button1203"
        Me.Button1203.Size = New System.Drawing.Size(176, 32)
        Me.Button1203.TabIndex = 32
        Me.Button1203.Text = "計算処理"
        Me.Panel1.AutoScroll = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.PictureBox1201)
        Me.Panel1.Location = New System.Drawing.Point(358, 87)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(303, 377)
        Me.Panel1.TabIndex = 204
        Me.TextBox1.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Cursor = System.Windows.Forms.Cursors.No
        Me.TextBox1.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(358, 56)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(104, 22)
        Me.TextBox1.TabIndex = 206
        Me.TextBox1.Text = "座標図ズーム"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ComboBox6.Items.AddRange(New Object() {"自動", "500%", "400%", "300%", "250%", "200%", "150%", "125%", "1000%"})
        Me.ComboBox6.Location = New System.Drawing.Point(462, 58)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(72, 20)
        Me.ComboBox6.TabIndex = 205
        Me.ComboBox6.Text = "自動"
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(668, 483)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.ComboBox6)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button1203)
        Me.Controls.Add(Me.Button1202)
        Me.Controls.Add(Me.Button1201)
        Me.Controls.Add(Me.TabControl11201)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form12"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "任意位置での水位低下量"
        Me.TabControl11201.ResumeLayout(False)
        Me.TabPage1201.ResumeLayout(False)
        Me.TabPage1201.PerformLayout()
        Me.TabPage1202.ResumeLayout(False)
        Me.TabPage1202.PerformLayout()
        CType(Me.PictureBox1201, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
