#!/bin/bash
# Builds every part and runs all tests (under Mono, with a display from Xvfb).
cd "$(dirname "$0")"
export LANG=de_DE.UTF-8 MONO_IOMAP=all DOTNET_CLI_UI_LANGUAGE=en
xvfb-run -a dotnet test HOAI.sln
