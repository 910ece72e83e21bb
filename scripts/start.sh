#!/usr/bin/env bash
# Compila y arranca SISFI .NET. Sus rutas c:\... son archivos de la carpeta de trabajo
# ($SISFI_CARPETA, por defecto ~/sisfi). Sin pantalla arranca bajo Xvfb.
set -e
RAIZ=$(cd "$(dirname "$0")/.." && pwd)
bash "$RAIZ/scripts/entorno.sh"
dotnet build "$RAIZ/src/SISFINET.vbproj" -c Release -nologo -v q
CARPETA=${SISFI_CARPETA:-$HOME/sisfi}
mkdir -p "$CARPETA"
cd "$CARPETA"
# ? > Ayuda abre Resources/Ayuda DCP Retail.chm de la carpeta de trabajo con xchm
mkdir -p Resources
cp "$RAIZ/src/Resources/Ayuda DCP Retail.chm" Resources/
export LANG=es_ES.UTF-8 MONO_HELP_VIEWER=xchm
if [ -n "$DISPLAY" ]; then
  exec mono "$RAIZ/src/bin/Release/net48/SISFINET.exe"
fi
exec xvfb-run -a -s "-screen 0 1280x1024x24" mono "$RAIZ/src/bin/Release/net48/SISFINET.exe"
