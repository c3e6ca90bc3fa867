#!/bin/sh
# Builds the program, the stand-ins in stubs/ and the tests into out/, then runs the tests
# under Xvfb. "./build.sh --no-test" only builds.
set -e
cd "$(dirname "$0")"
OUT="$PWD/out"
dotnet build -c Release -o "$OUT" tests/WindowsApplication1.Tests.vbproj
make -C stubs OUT="$OUT"
[ "$1" = "--no-test" ] && exit 0
# The tests keep their settings in a folder of their own.
export XDG_CONFIG_HOME="$(mktemp -d)" MONO_IOMAP=all
RUNNER="$HOME/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
cd "$OUT"
xvfb-run -a -s "-screen 0 1280x1024x24" mono "$RUNNER" WindowsApplication1.Tests.dll -noappdomain -parallel none -xml "$OUT/test-results.xml"
