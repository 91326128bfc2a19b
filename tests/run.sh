#!/usr/bin/env bash
# Builds the program, the stand-ins and the tests, starts the services and runs the tests under Xvfb.
set -e
cd "$(dirname "$0")/.."
dotnet build stubs -nologo -v q
dotnet build tests -nologo -v q
bash stubs/start-services.sh
export PATH="$PWD/stubs/bin:$PATH" MONO_IOMAP=all TORDENO_STATE="${TORDENO_STATE:-/tmp/tordeno-state}"
xvfb-run -a -s "-screen 0 1280x900x24" mono tests/bin/Debug/TordeNo.Tests.exe "$@"
