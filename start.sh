#!/bin/bash
# Starts LordaVio under Mono (build it first: dotnet build 001_LordaVio/src/LordaVio.vbproj).
# Arguments are handed to the program (a combs/filter file, or CONFIG).
# The vendor's web services are stood in for by stubs/ServicoWeb, started here on 127.0.0.1:$SERVICOWEB_PORTA (8090)
# serving the folder $SERVICOWEB_PASTA (stubs/ServicoWeb/resultados); servicos.config beside the exe points the program at it.
set -e
cd "$(dirname "$0")"
EXE="$PWD/001_LordaVio/src/bin/Debug/net48/LordaVio.exe"
SRV="$PWD/stubs/ServicoWeb/bin/Debug/net48/ServicoWeb.exe"
PORTA=${SERVICOWEB_PORTA:-8090}; U=http://127.0.0.1:$PORTA
[ -f "$SRV" ] || dotnet build -v q -nologo stubs/ServicoWeb/ServicoWeb.vbproj >/dev/null
mono "$SRV" "${SERVICOWEB_PASTA:-stubs/ServicoWeb/resultados}" "$PORTA" >"${TMPDIR:-/tmp}/servicoweb.log" 2>&1 &
trap "kill $! 2>/dev/null" EXIT
cat > "$(dirname "$EXE")/servicos.config" <<FIM
<appSettings>
  <add key="SoftSiteUpdate" value="$U/vrfUpdLinks?arf=2" />
  <add key="SoftSiteVrfVersao" value="$U/downloads/setup/versao.txt" />
  <add key="SoftSiteAtivacao" value="$U/vrfAtivacao?arf=2" />
</appSettings>
FIM
mkdir -p ~/.mono/registry/CurrentUser/software/classes
bash stubs/impressora/iniciar.sh
export LANG=pt_BR.UTF-8 MONO_IOMAP=all
# Text of printed reports: gdiplus goes through stubs/GdiPlus (built beside the exe), the rest of Mono's config unchanged.
OUT="${EXE%/*}"
if [ -e "$OUT/libgdiplus-texto.so" ]; then
  sed "s|\"libgdiplus.so.0\"|\"$OUT/libgdiplus-texto.so\"|" /etc/mono/config > "$OUT/mono.config" && export MONO_CONFIG="$OUT/mono.config"
fi
if [ -z "$DISPLAY" ]; then
  xvfb-run -a -s "-screen 0 1280x900x24" mono "$EXE" "$@"
else
  mono "$EXE" "$@"
fi
