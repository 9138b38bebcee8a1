#!/usr/bin/env bash
# Builds CT435 Utilities, its stand-ins and its tests, and runs the tests under Mono on a display.
. "$(dirname "$0")/../stubs/env.sh"
dotnet build -nologo -v q "$root/tests/CT435GUI.Tests.vbproj" >"$run/build.log" 2>&1 || { cat "$run/build.log"; exit 1; }
cd "$root/tests/bin/Debug/net48" && mono xunit.console.exe CT435GUI.Tests.dll -noappdomain -parallel none "$@"
