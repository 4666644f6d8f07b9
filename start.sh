#!/bin/sh
# Builds GarleLia and starts it with its stand-ins: the GPS track on COM1, the sample course in
# the program's courses folder, the web services (through http_proxy) and the browser, and Xvfb
# (a handset-sized 240x320 screen) when there is no display.
set -e
cd "$(dirname "$0")"
trap 'kill 0' EXIT
dotnet build src/GarleLia.vbproj -nologo -v q
dotnet build stubs/web/WebStandIn.vbproj -nologo -v q
app=src/bin/Debug/net48
mkdir -p "$app/courses"
cp -n stubs/courses/*.dat "$app/courses/"
export GARLELIA_PORTS="${GARLELIA_PORTS:-/tmp/garlelia-ports}" MONO_IOMAP=all
stubs/gps/gps.sh &
port="${GARLELIA_WEB_PORT:-8731}"
mono stubs/web/bin/Debug/net48/WebStandIn.exe "$port" stubs &
export http_proxy="http://127.0.0.1:$port/" PATH="$PWD/stubs/web:$PATH"
if [ -z "$DISPLAY" ]; then
    Xvfb :99 -screen 0 "${GARLELIA_SCREEN:-240x320}x24" &
    export DISPLAY=:99
    sleep 1
fi
sleep 1
mono "$app/GarleLia.exe"
