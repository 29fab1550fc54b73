#!/usr/bin/env bash
# Installs what is missing (Mono, Xvfb), builds the program and its tests, and runs every test.
set -eu
cd "$(dirname "$0")/.."
if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-complete xvfb >/dev/null
fi
# Mono previews and prints only through a printer: Debian's CUPS with its PDF printer as the default.
if ! command -v cupsd >/dev/null || [ ! -e /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq cups printer-driver-cups-pdf >/dev/null
fi
lpstat -r 2>/dev/null | grep -qx "scheduler is running" || { cupsd; sleep 2; }
lpstat -d 2>/dev/null | grep -q PDF || { lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null; lpadmin -d PDF; }
dotnet build tests/DEEPWELL7.Tests/DEEPWELL7.Tests.vbproj -nologo -v q
out=tests/DEEPWELL7.Tests/bin/Debug/net48
results=$(mktemp -u)
# Mono's file dialog keeps its last folder in $HOME/.mono: a folder since removed hangs the dialog,
# so the tests run with a home of their own.
runner=$HOME/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
run() {
  rm -f "$results"; status=0; home=$(mktemp -d)
  (cd "$out" && HOME=$home LANG=ja_JP.UTF-8 MONO_IOMAP=all timeout 300 xvfb-run -a mono "$runner" DEEPWELL7.Tests.dll -noshadow -xml "$results" "$@") || status=$?
}
run "$@"
# libgdiplus can abort in its font finalizer (a native double free) before any result is written:
# the run is then repeated once.
[ -s "$results" ] || { echo "the test runner died without results; running again"; run "$@"; }
python3 - "$results" <<'PY'
import sys, xml.etree.ElementTree as ET
a = ET.parse(sys.argv[1]).getroot().find("assembly")
print(f"{int(a.get('passed'))} passed, {int(a.get('failed')) + int(a.get('errors', 0))} failed, {int(a.get('skipped'))} skipped")
PY
exit $status
