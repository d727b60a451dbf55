#!/usr/bin/env bash
# Builds every part and runs all tests under Mono (xunit console runner), on a virtual display,
# with the Spanish culture the program expects. Ends with the line "N passed, N failed".
set -u
cd "$(dirname "$0")"
dotnet build FlujoCargas.slnx -c Release -v q -nologo || exit 1
runner=$(ls "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe)
cd tests/bin/Release/net48
LANG=es_ES.UTF-8 xvfb-run -a mono "$runner" Tests.dll -noappdomain -xml "$PWD/resultados.xml" | tee salida.txt
total=$(grep -o 'Total: [0-9]*' salida.txt | awk '{s+=$2} END {print s+0}')
failed=$(grep -oE '(Errors|Failed): [0-9]*' salida.txt | awk '{s+=$2} END {print s+0}')
echo "$((total - failed)) passed, $failed failed"
[ "$failed" -eq 0 ] && [ "$total" -gt 0 ]
