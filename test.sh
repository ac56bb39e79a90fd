#!/usr/bin/env bash
# Builds everything and runs all tests (under Mono; needs an X display in DISPLAY).
set -euo pipefail
cd "$(dirname "$0")"
make -s -C stubs/Visa
sh stubs/ChartEngine/native/build.sh stubs/ChartEngine/native
export MONO_IOMAP=all
export LD_LIBRARY_PATH="$PWD/stubs/Visa:$PWD/stubs/ChartEngine/native${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}"
export PATH="$PWD/stubs/bin:$PATH"
export INSTRUMENT_STANDIN_DLL="$PWD/stubs/Instrument/bin/Debug/net10.0/Instrument.dll"
dotnet build stubs/Instrument/Instrument.csproj -nologo -v q
# A test host that stops (a modal window nobody answers) is ended after 5 minutes without output and the
# run fails, instead of hanging an unattended run; a crashed test host fails the run too (exit code 1).
dotnet test All.slnx -nologo --blame-hang-timeout 5m --blame-hang-dump-type none
