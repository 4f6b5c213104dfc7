#!/usr/bin/env bash
# Builds every project, starts the stand-ins, and runs the xunit tests under Mono and Xvfb.
set -e
cd "$(dirname "$0")"
dotnet build BelreZo.sln -v q -nologo
bash stubs/sertifika.sh
export KONTOR_DEFTERI="$PWD/tests/kontor-defteri.xml"
cp stubs/Kontor/kontor.xml "$KONTOR_DEFTERI"
bash stubs/baslat.sh
trap 'bash stubs/baslat.sh stop' EXIT
export MONO_IOMAP=all
runner="$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
set +e
xvfb-run -a mono "$runner" tests/bin/Debug/net48/BelreZo.Tests.dll -noshadow | tee tests/son-calisma.log
rc=${PIPESTATUS[0]}
awk -F'[:,]' '/Total:/ { printf "%d passed, %d failed\n", $2 - $6 - $8 - $4, $4 + $6 }' tests/son-calisma.log
exit $rc
