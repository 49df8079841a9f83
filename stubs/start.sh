#!/usr/bin/env bash
# Starts the program against the stand-ins in stubs/: builds it, starts the stand-in server (stubs/www) on
# 127.0.0.1:${PORT:-18080}, points the program's settings at it and runs the program under Mono in run/,
# the working folder that holds the program's installed folder C:\Users\Public\SelvoTia.
# Needs a display: with none, run it as  xvfb-run -a bash stubs/start.sh
set -e
cd "$(dirname "$0")/.."
PORT=${PORT:-18080}
dotnet build src/App.vbproj -c Release -o out/app -nologo -v q
dotnet build stubs/StubServer/StubServer.vbproj -c Release -o out/server -nologo -v q
sed -i -E "s#https://[a-z.]+\.example/#http://127.0.0.1:$PORT/#" out/app/SelvoTia.exe.config
mono out/server/StubServer.exe stubs/www "$PORT" &
trap "kill $!" EXIT
mkdir -p "run/C:/Users/Public/SelvoTia"
cd run && MONO_IOMAP=all mono ../out/app/SelvoTia.exe
