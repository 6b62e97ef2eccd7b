#!/usr/bin/env bash
# Starts milaDex under Mono with its stand-ins (stubs/) on this machine. Run from a desktop
# session or with DISPLAY set (e.g. under Xvfb). The program's files live in run/.
set -euo pipefail
cd "$(dirname "$0")"
EXE=007_milaDex/src/bin/Debug/net48/milaDex.exe
[ -f "$EXE" ] || dotnet build milaDex.slnx
mkdir -p run/ftp/data
# The database the FTP stand-in hands out on first start (made from the schema).
[ -f run/ftp/data/miladex.mdb ] || sqlite3 run/ftp/data/miladex.mdb < 007_milaDex/src/miladex.sql
# FTP stand-in (stubs/ftp/servidor.py), 127.0.0.1:2121 as milaDex.exe.config says.
if ! (exec 3<>/dev/tcp/127.0.0.1/2121) 2>/dev/null; then
  /usr/bin/python3 stubs/ftp/servidor.py run/ftp 2121 > run/ftp.log 2>&1 &
  sleep 1
fi
# Licence server stand-in (stubs/licencias/servidor.py, always refuses) on 127.0.0.1:8089.
if ! (exec 3<>/dev/tcp/127.0.0.1/8089) 2>/dev/null; then
  /usr/bin/python3 stubs/licencias/servidor.py 8089 > run/licencias.log 2>&1 &
fi
# milaDex's start-up licence check (frmPrincipal.cambiarEstadoApp) needs it listening: wait for it.
for _ in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/8089) 2>/dev/null && break; sleep 0.2; done
(exec 3<>/dev/tcp/127.0.0.1/8089) 2>/dev/null || { echo "licence stand-in not listening (run/licencias.log)" >&2; exit 1; }
# SMTP stand-in (stubs/smtp/servidor.py) on 127.0.0.1:2525: error reports and requests land in run/correo.
if ! (exec 3<>/dev/tcp/127.0.0.1/2525) 2>/dev/null; then
  /usr/bin/python3 stubs/smtp/servidor.py run/correo 2525 > run/correo.log 2>&1 &
fi
# PDF printer stand-in (stubs/cups/arrancar.sh) for the labels.
stubs/cups/arrancar.sh
sleep 1
cd run
# The program keeps its database in the folder "c:\MILADEX\" under run/ (downloaded on first start).
export LANG=es_ES.UTF-8
export FONTCONFIG_FILE="$PWD/../stubs/fuentes/fonts.conf"
exec mono ../$EXE
