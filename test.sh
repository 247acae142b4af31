#!/bin/bash
# Builds every part and runs all tests under Mono with a display from Xvfb; the web-update test
# runs against the stand-in update server (stubs/server), started here and stopped afterwards.
cd "$(dirname "$0")"
export LANG=de_DE.UTF-8 MONO_IOMAP=all DOTNET_CLI_UI_LANGUAGE=en
bash stubs/server/start.sh 5.0.9 || exit 1
xvfb-run -a dotnet test HOAI.sln
status=$?
bash stubs/server/stop.sh
exit $status
