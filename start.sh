#!/usr/bin/env bash
# Builds (if needed) and starts the program under Mono, with the instrument stand-in running first.
# Needs an X display (DISPLAY). Arguments are passed to the program (e.g. -res "TCPIP0::127.0.0.1::inst0::INSTR").
set -euo pipefail
cd "$(dirname "$0")"
make -s -C stubs/Visa
sh stubs/ChartEngine/native/build.sh stubs/ChartEngine/native
dotnet build stubs/Instrument/Instrument.csproj -nologo -v q
dotnet build NorteVan/src/NorteVan.vbproj -nologo -v q
export MONO_IOMAP=all
export LD_LIBRARY_PATH="$PWD/stubs/Visa:$PWD/stubs/ChartEngine/native${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}"
export VISA_STUB_PORT="${VISA_STUB_PORT:-5025}"
export VISA_STUB_RESOURCES="${VISA_STUB_RESOURCES:-TCPIP0::127.0.0.1::inst0::INSTR;TCPIP0::127.0.0.1::hislip0::INSTR}"
export PATH="$(stubs/bin/make-url-launchers "${TMPDIR:-/tmp}/url-launchers" 127.0.0.1):$PWD/stubs/bin:$PATH"
dotnet stubs/Instrument/bin/Debug/net10.0/Instrument.dll --port "$VISA_STUB_PORT" &
INSTRUMENT=$!
trap 'kill $INSTRUMENT 2>/dev/null || true' EXIT
sleep 1
mono NorteVan/src/bin/Debug/net48/NorteVan.exe "$@"
