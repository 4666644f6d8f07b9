#!/bin/sh
# Stand-in for the handset's GPS receiver: a pseudo-terminal linked as COM1 in the folder
# named by GARLELIA_PORTS, fed the NMEA sentences of a track file (default: track.nmea
# beside this script), a line pair a second, looping until stopped.
dir=${GARLELIA_PORTS:?set GARLELIA_PORTS to the ports folder}
track=${1:-$(dirname "$0")/track.nmea}
mkdir -p "$dir"
while :; do
    while read -r first && read -r second; do
        printf '%s\r\n%s\r\n' "$first" "$second"
        sleep 1
    done < "$track"
done | exec socat -u STDIN PTY,link="$dir/COM1",raw,echo=0
