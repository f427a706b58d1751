#!/bin/bash
# Builds every part (into out/) and runs all tests under Mono and Xvfb.
set -e
cd "$(dirname "$0")"
dotnet build JalaliCalendar.slnx -nologo -v q
cd tests/bin
# The update check reaches the stand-in update server (stubs/update-server.py) that the tests start on this port.
MONO_IOMAP=all PATH="$PWD/../../stubs/bin:$PATH" http_proxy=http://127.0.0.1:18765 timeout 1800 xvfb-run -a -s "-screen 0 1280x800x24" mono xunit.console.exe Tests.dll -noshadow
