#!/usr/bin/env bash
# ./run.sh start   builds the program and opens its window (under Xvfb when there is no display)
# ./run.sh test    builds the program and its tests and runs the tests under Xvfb
# Both run from the working folder run/, which holds the program's data folder C:/gartetec/.
set -euo pipefail
cd "$(dirname "$0")"
work="$PWD/run"
mkdir -p "$work/C:/gartetec"
cp data/*.dbf "$work/C:/gartetec/" 2>/dev/null || true
# C.UTF-8 and no X input method: Mono's keyboard input crashes in XIM under Xvfb without them
export MONO_IOMAP=all GARTETEC_WORK="$work" LANG=C.UTF-8 MONO_WINFORMS_XIM_STYLE=disabled
xrun() { if [ -n "${DISPLAY:-}" ]; then "$@"; else xvfb-run -a -s "-screen 0 1280x800x24" "$@"; fi; }
case "${1:-}" in
  start)
    dotnet build src/gartetec.vbproj -nologo -v q
    cd "$work" && xrun mono ../src/bin/Debug/net48/gartetec.exe ;;
  test)
    dotnet build tests/gartetec.Tests.vbproj -nologo -v q
    runner=$(ls -d ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
    cd "$work" && xvfb-run -a -s "-screen 0 1280x800x24" mono "$runner" ../tests/bin/Debug/net48/gartetec.Tests.dll -parallel none ;;
  *) echo "usage: ./run.sh start|test" >&2; exit 2 ;;
esac
