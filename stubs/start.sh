#!/usr/bin/env bash
# Starts the stand-in motor unit (stubs/MotorUnit) on one end of a socat pseudo-terminal pair,
# then the program against the other end, named in CommPort.txt beside the program.
# Usage: stubs/start.sh [AXIS] [OBRIDEX50]   (the unit's axis, 0 by default; OBRIDEX50: no microstepping)
set -euo pipefail
cd "$(dirname "$0")/.."
gcc -shared -fPIC -o stubs/ptyserial.so stubs/ptyserial.c -ldl
dotnet build stubs/MotorUnit -nologo -v q
dotnet build src -nologo -v q
pair=$(mktemp -d)
socat pty,rawer,link="$pair/program" pty,rawer,link="$pair/unit" &
socat_pid=$!
while [ ! -e "$pair/unit" ]; do sleep 0.1; done
mono stubs/MotorUnit/bin/Debug/net48/MotorUnit.exe "$pair/unit" "${1:-0}" "${2:-}" &
unit_pid=$!
trap 'kill $unit_pid $socat_pid 2>/dev/null' EXIT
sleep 1
out=src/bin/Debug/net48
echo "$pair/program" > $out/CommPort.txt
echo "${1:-0}" > $out/Axis.txt
run=(); [ -n "${DISPLAY:-}" ] || run=(xvfb-run -a)
cd $out && MONO_IOMAP=all LD_PRELOAD="$OLDPWD/stubs/ptyserial.so" "${run[@]}" mono SMPGOBRIDEXSoftware.exe
