#!/usr/bin/env bash
# Starts HandyMenuM8 on $DISPLAY from its output folder, building it first when the sources are
# newer, with the stand-ins of stubs/ first on PATH.
set -eu
cd "$(dirname "$0")"
out=src/bin/Debug/net48
if [ ! -f "$out/HandyMenuM8.exe" ] || [ -n "$(find src -newer "$out/HandyMenuM8.exe" -not -path '*/bin/*' -not -path '*/obj/*' -print -quit)" ]; then
    dotnet build src/HandyMenuM8.vbproj -nologo -v q
fi
# Under Mono every process bears the runtime's name, so the runtime runs from a copy named
# HandyMenuM8, the name CheckRun looks for.
[ -x "$out/HandyMenuM8" ] || cp "$(readlink -f "$(command -v mono)")" "$out/HandyMenuM8"
source stubs/env.sh
cd "$out"
exec ./HandyMenuM8 HandyMenuM8.exe "$@"
