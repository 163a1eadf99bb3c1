#!/bin/bash
# Starts LordaVio under Mono (build it first: dotnet build 001_LordaVio/src/LordaVio.vbproj).
# Arguments are handed to the program (a combs/filter file, or CONFIG).
set -e
cd "$(dirname "$0")"
EXE="$PWD/001_LordaVio/src/bin/Debug/net48/LordaVio.exe"
mkdir -p ~/.mono/registry/CurrentUser/software/classes
export LANG=pt_BR.UTF-8 MONO_IOMAP=all PATH="$PWD/stubs/navegador:$PATH"
if [ -z "$DISPLAY" ]; then
  exec xvfb-run -a -s "-screen 0 1280x900x24" mono "$EXE" "$@"
fi
exec mono "$EXE" "$@"
