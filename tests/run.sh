#!/usr/bin/env bash
# Builds the stand-ins and the program, then runs the tests with Mono under Xvfb.
# The tests start the stand-in unit and the socat pseudo-terminal pair themselves.
set -euo pipefail
cd "$(dirname "$0")/.."
gcc -shared -fPIC -o stubs/ptyserial.so stubs/ptyserial.c -ldl
MONO_IOMAP=all LD_PRELOAD="$PWD/stubs/ptyserial.so" xvfb-run -a dotnet test tests "$@"
