#!/usr/bin/env bash
# Installs what this machine lacks (Debian packages), builds, and then runs the tests or starts
# the program. Usage: ./build.sh test | ./build.sh start
set -euo pipefail
cd "$(dirname "$0")"

packages=(mono-complete xvfb xauth fonts-dejavu-core cups printer-driver-cups-pdf sqlite3 libsqlite3-0
          gcc libc6-dev libfontconfig-dev libgdiplus)
missing=()
for p in "${packages[@]}"; do dpkg -s "$p" >/dev/null 2>&1 || missing+=("$p"); done
sudo=""; [ "$(id -u)" = 0 ] || sudo=sudo
if [ ${#missing[@]} -gt 0 ]; then
  $sudo apt-get update
  DEBIAN_FRONTEND=noninteractive $sudo apt-get install -y "${missing[@]}"
fi

# The stand-in printer: CUPS with a PDF queue (files land in ~/PDF), the default destination.
lpstat -r | grep -q "is running" || { $sudo cupsd; for _ in 1 2 3 4 5; do lpstat -r | grep -q "is running" && break; sleep 1; done; }
lpstat -p PDF >/dev/null 2>&1 || {
  $sudo lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null
  $sudo lpadmin -d PDF
}

# Mono's Windows Forms needs the X input method off to take key presses under Xvfb.
export MONO_WINFORMS_XIM_STYLE=disabled
# The SQL Server stand-in (stubs/SqlServer) for the Administration form, on 127.0.0.1:1433 until this
# script ends. Arguments: its SQLite database (filled from the desktop database when new).
standIn() {
  dotnet build stubs/SqlServer -c Release
  mono stubs/SqlServer/bin/Release/net48/SqlServerStandIn.exe 1433 "$1" src/bin/Release/net48/PhoTransEditDB.mdb &
  standInPid=$!
  trap 'kill $standInPid 2>/dev/null || true' EXIT
  for _ in $(seq 50); do (echo >/dev/tcp/127.0.0.1/1433) 2>/dev/null && return; sleep 0.2; done
  echo "The SQL Server stand-in did not start." >&2
}
onDisplay() { if [ -n "${DISPLAY:-}" ]; then "$@"; else xvfb-run -a -s "-screen 0 1280x1024x24" "$@"; fi; }

case "${1:-}" in
  test)
    dotnet build tests/PhoTransEdit.Tests -c Release
    out=tests/PhoTransEdit.Tests/bin/Release/net48
    # A new server database for each run.
    rm -f "$out/PhoTransEditServer.db"
    standIn "$out/PhoTransEditServer.db"
    xvfb-run -a -s "-screen 0 1280x1024x24" mono "$out/xunit.console.exe" "$out/PhoTransEdit.Tests.dll"
    ;;
  start)
    dotnet build src -c Release
    standIn src/bin/Release/net48/PhoTransEditServer.db
    onDisplay mono src/bin/Release/net48/PhoTransEdit.exe
    ;;
  *)
    echo "usage: $0 test|start" >&2; exit 2 ;;
esac
