#!/usr/bin/env bash
# Compila il programma e i test, poi esegue i test con Mono sotto Xvfb.
# Chiude con la riga "N passed, N failed".
set -e
cd "$(dirname "$0")"
bash scripts/dipendenze.sh
dotnet build tests/Conto8NET.Tests.vbproj -nologo -v q
runner=$(ls -d "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
mkdir -p tests/out
set +e
MONO_IOMAP=all LANG=it_IT.UTF-8 FONTCONFIG_FILE="$PWD/scripts/fonts.conf" timeout 1800 xvfb-run -a -s "-screen 0 1280x1024x24" \
  mono "$runner" tests/bin/Debug/net48/Conto8NET.Tests.dll -parallel none -noshadow -xml tests/out/risultati.xml "$@"
rc=$?
set -e
riga=$(grep -o '<assembly [^>]*>' tests/out/risultati.xml 2>/dev/null | head -1)
passed=$(echo "$riga" | grep -o ' passed="[0-9]*"' | grep -o '[0-9]*')
failed=$(echo "$riga" | grep -o ' failed="[0-9]*"' | grep -o '[0-9]*')
echo "${passed:-0} passed, ${failed:-0} failed"
[ "$rc" = 0 ] && [ -n "$passed" ] && [ "$passed" -gt 0 ]
