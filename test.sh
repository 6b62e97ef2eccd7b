#!/usr/bin/env bash
# Builds every part and runs every test under Mono, Xvfb and the es-ES culture.
set -euo pipefail
cd "$(dirname "$0")"
export LANG=es_ES.UTF-8
export FONTCONFIG_FILE="$PWD/stubs/fuentes/fonts.conf"
stubs/mariadb/arrancar.sh
stubs/cups/arrancar.sh
xvfb-run -a dotnet test milaDex.slnx
