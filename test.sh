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
dotnet test All.slnx -nologo
