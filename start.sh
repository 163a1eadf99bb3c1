#!/bin/bash
# Starts LordaVio under Mono (build it first: dotnet build 001_LordaVio/src/LordaVio.vbproj).
# Arguments are handed to the program (a combs/filter file, or CONFIG).
set -e
cd "$(dirname "$0")"
EXE="$PWD/001_LordaVio/src/bin/Debug/net48/LordaVio.exe"
mkdir -p ~/.mono/registry/CurrentUser/software/classes
bash stubs/impressora/iniciar.sh
export LANG=pt_BR.UTF-8 MONO_IOMAP=all PATH="$PWD/stubs/navegador:$PATH"
# Text of printed reports: gdiplus goes through stubs/GdiPlus (built beside the exe), the rest of Mono's config unchanged.
OUT="${EXE%/*}"
if [ -e "$OUT/libgdiplus-texto.so" ]; then
  sed "s|\"libgdiplus.so.0\"|\"$OUT/libgdiplus-texto.so\"|" /etc/mono/config > "$OUT/mono.config" && export MONO_CONFIG="$OUT/mono.config"
fi
if [ -z "$DISPLAY" ]; then
  exec xvfb-run -a -s "-screen 0 1280x900x24" mono "$EXE" "$@"
fi
exec mono "$EXE" "$@"
