#!/usr/bin/env bash
# Builds BelreZo, starts the stand-ins with the example data, and opens the program's window
# (under Xvfb when there is no display). The stand-ins stop when the window is closed.
set -e
cd "$(dirname "$0")"
dotnet build BelreZo.sln -v q -nologo
bash stubs/sertifika.sh
bash stubs/baslat.sh src/Veri.sql
trap 'bash stubs/baslat.sh stop' EXIT
mkdir -p belgeler/efatura/gelen belgeler/efatura/gelen-arsiv belgeler/efatura/giden belgeler/efatura/giden-arsiv belgeler/eirsaliye/gelen belgeler/eirsaliye/giden
export MONO_IOMAP=all
if [ -n "$DISPLAY" ]; then mono src/bin/Debug/net48/BelreZo.exe; else xvfb-run -a mono src/bin/Debug/net48/BelreZo.exe; fi
