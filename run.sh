#!/usr/bin/env bash
# bash run.sh test: builds the program and its tests, and runs the tests under Mono and Xvfb.
# bash run.sh start: builds and starts the program (under Xvfb when no display is set).
# The program starts in the caller's working directory, where it looks for lng\<code> files.
set -euo pipefail
root=$(dirname "$0")

if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null || ! command -v xauth >/dev/null || [ ! -e /usr/lib/libgdiplus.so ]; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-complete libgdiplus xvfb xauth >/dev/null
fi

export MONO_IOMAP=all
display() { if [ -n "${DISPLAY:-}" ]; then "$@"; else xvfb-run -a -s "-screen 0 1024x768x24" "$@"; fi; }

case "${1:-}" in
test)
    dotnet build "$root/tests" -v q -nologo
    packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
    display mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
        "$root/tests/bin/Debug/net48/EXIFSorter.Tests.dll" -noappdomain ;;
start)
    dotnet build "$root/src" -v q -nologo
    display mono "$root/src/bin/Debug/net48/EXIFSorter.exe" ;;
*)
    echo "usage: bash run.sh test|start" >&2; exit 2 ;;
esac
