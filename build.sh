#!/usr/bin/env bash
# Installs what this machine lacks (Debian packages), builds, and then runs the tests or starts
# the program. Usage: ./build.sh test | ./build.sh start
set -euo pipefail
cd "$(dirname "$0")"

packages=(mono-complete xvfb xauth fonts-dejavu-core gcc libc6-dev libfontconfig-dev libgdiplus)
missing=()
for p in "${packages[@]}"; do dpkg -s "$p" >/dev/null 2>&1 || missing+=("$p"); done
if [ ${#missing[@]} -gt 0 ]; then
  sudo=""; [ "$(id -u)" = 0 ] || sudo=sudo
  $sudo apt-get update
  DEBIAN_FRONTEND=noninteractive $sudo apt-get install -y "${missing[@]}"
fi

# Mono's Windows Forms needs the X input method off to take key presses under Xvfb.
export MONO_WINFORMS_XIM_STYLE=disabled
onDisplay() { if [ -n "${DISPLAY:-}" ]; then "$@"; else xvfb-run -a -s "-screen 0 1280x1024x24" "$@"; fi; }

case "${1:-}" in
  test)
    dotnet build tests/PhoTransEdit.Tests -c Release
    out=tests/PhoTransEdit.Tests/bin/Release/net48
    xvfb-run -a -s "-screen 0 1280x1024x24" mono "$out/xunit.console.exe" "$out/PhoTransEdit.Tests.dll"
    ;;
  start)
    dotnet build src -c Release
    onDisplay mono src/bin/Release/net48/PhoTransEdit.exe
    ;;
  *)
    echo "usage: $0 test|start" >&2; exit 2 ;;
esac
