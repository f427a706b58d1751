#!/bin/bash
# Builds every part (into out/) and runs all tests under Mono and Xvfb.
set -e
cd "$(dirname "$0")"
dotnet build JalaliCalendar.slnx -nologo -v q
cd tests/bin
MONO_IOMAP=all PATH="$PWD/../../stubs/bin:$PATH" xvfb-run -a -s "-screen 0 1280x800x24" mono xunit.console.exe Tests.dll -noshadow
