#!/usr/bin/env bash
# Starts the stand-in LorbeTro instrument (stubs/Instrument) on a serial link: socat makes a
# pseudo-terminal pair whose program end is linked at PORT, where Mono's SerialPort.GetPortNames
# finds it, and the stand-in answers on the other end from the section CSV files in FOLDER.
# Usage: stubs/start-instrument.sh [PORT [FOLDER]]   (defaults /dev/ttyUSB0 and a new temporary folder)
# An empty FOLDER is first filled with a copy of tests/data/sections. Each line typed on this
# script's standard input presses the instrument's Download key (a section number, or empty for
# the first). The program needs MONO_CONFIG=stubs/mono-serial.config to open the port.
set -eu
here=$(cd "$(dirname "$0")" && pwd)
port=${1:-/dev/ttyUSB0}
folder=${2:-$(mktemp -d)}
mkdir -p "$folder"
shopt -s nocaseglob nullglob
sections=("$folder"/*.csv)
[ ${#sections[@]} -gt 0 ] || cp "$here/../tests/data/sections/"*.csv "$folder/"
dotnet build "$here/Instrument/Instrument.vbproj" -nologo -v q >/dev/null
link=$(mktemp -u /tmp/instrument.XXXXXX)
socat pty,raw,echo=0,link="$port" pty,raw,echo=0,link="$link" &
socat=$!
trap 'kill $socat ${instrument:-} 2>/dev/null || true; rm -f "$link"' EXIT
trap 'exit 143' TERM INT
while [ ! -e "$link" ] || [ ! -e "$port" ]; do sleep 0.1; done
MONO_CONFIG="$here/mono-serial.config" mono "$here/Instrument/bin/Debug/Instrument.exe" "$link" "$folder" <&0 &
instrument=$!
wait $instrument
