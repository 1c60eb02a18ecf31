#!/usr/bin/env bash
# Builds the program if needed and starts it under Mono (with Xvfb when there is no display).
set -eu
cd "$(dirname "$0")"
out=DalvaNor/src/bin/Debug/net48
if [ ! -f "$out/DalvaNor.exe" ] || [ -n "$(find UserNumericTextBox DalvaNor stubs -newer "$out/DalvaNor.exe" \( -name '*.vb' -o -name '*.sql' -o -name '*.resx' -o -name '*.vbproj' \) -not -path '*/obj/*' | head -1)" ]; then
  dotnet build DalvaNor/src/DalvaNor.vbproj -nologo -v q
fi
bash .ci/printer
export LANG=en_IN.UTF-8 MONO_IOMAP=all
cd "$out"
if [ -n "${DISPLAY:-}" ]; then exec mono DalvaNor.exe "$@"; else exec xvfb-run -a -s "-screen 0 1280x1024x24" mono DalvaNor.exe "$@"; fi
