#!/bin/sh
# Builds the native part of the chart engine stand-in (Module1.cla's DllImport "ChartDisplayWfc.Net")
# into <outdir>/libChartDisplayWfc.Net.so; put it next to DordeNia.dll. Needs a C compiler (gcc or cc).
set -e
out="${1:-.}"
mkdir -p "$out"
here="$(cd "$(dirname "$0")" && pwd)"
CC="${CC:-$(command -v gcc || command -v cc)}"
"$CC" -shared -fPIC -O2 -o "$out/libChartDisplayWfc.Net.so" "$here/ChartDisplayWfc.Net.c"
