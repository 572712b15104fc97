#!/usr/bin/env bash
# Starts PribeTix under Mono against stand-ins for its USB DMX interface, on Linux:
#  - stubs/ptyshim.so (built here from stubs/ptyshim.c) lets Mono open a pty at 250000 baud;
#  - socat makes a pty pair: one end for the program, one for the device stand-in;
#  - stubs/device (built here if needed) plays the interface and the fixtures given here;
#  - PRIBETIX_PNP_ENTITIES tells the System.Management stand-in (stubs/Management.vb) that an
#    FTDI "USB Serial Port (<program's pty>)" is present;
#  - stubs/xdg-open, last on the program's PATH, prints "OPEN <target>" for each link it opens.
# The caller provides the display (DISPLAY, or run this under xvfb-run).
#
# Usage: stubs/start.sh [ID:PRODUCT:VERSION ...]      e.g. stubs/start.sh 3:4660:0x0123 7:4661:0x0100
# Environment (all optional):
#   PRIBETIX_EXE         program to start (default src/bin/PribeTix.exe; build it with
#                        `cd src && dotnet build`)
#   PRIBETIX_DEVICE_LOG  file for the device's output lines; unset: they go to stdout
#   PRIBETIX_DEVICE_DELAY  seconds: start the program first and the device that much later, as
#                        if it were plugged in then (F5 in the program connects to it)
# Exits with the program's exit code, after stopping socat and the device.
set -u
STUBS=$(cd "$(dirname "$0")" && pwd)
ROOT=$(dirname "$STUBS")
EXE=${PRIBETIX_EXE:-$ROOT/src/bin/PribeTix.exe}
SHIM=$STUBS/ptyshim.so
DEVICE=$STUBS/device/bin/PribeTixDevice.exe

if [ ! -f "$EXE" ]; then
    echo "start.sh: $EXE not found (build it: cd src && dotnet build)" >&2
    exit 1
fi
if [ ! -f "$SHIM" ] || [ "$STUBS/ptyshim.c" -nt "$SHIM" ]; then
    gcc -shared -fPIC -O2 -o "$SHIM" "$STUBS/ptyshim.c" -ldl || exit 1
fi
if [ ! -f "$DEVICE" ] || [ "$STUBS/device/Device.vb" -nt "$DEVICE" ]; then
    OUT=$(dotnet build -nologo -v q "$STUBS/device/PribeTixDevice.vbproj" 2>&1) || { echo "$OUT" >&2; exit 1; }
fi

RUN=$(mktemp -d /tmp/pribetix.XXXXXX)
LOG=${PRIBETIX_DEVICE_LOG:-$RUN/device.log}
SOCAT_PID= DEVICE_PID= TAIL_PID= PROGRAM_PID=
cleanup() {
    for pid in $PROGRAM_PID $DEVICE_PID $SOCAT_PID; do kill "$pid" 2>/dev/null; done
    sleep 0.2
    [ -n "$TAIL_PID" ] && kill "$TAIL_PID" 2>/dev/null
    rm -rf "$RUN"
}
trap cleanup EXIT
trap 'exit 143' TERM
trap 'exit 130' INT

start_device() {
    socat pty,raw,echo=0,link="$RUN/ttyDEV" pty,raw,echo=0,link="$RUN/ttyPROG" &
    SOCAT_PID=$!
    for _ in $(seq 100); do [ -e "$RUN/ttyDEV" ] && [ -e "$RUN/ttyPROG" ] && break; sleep 0.05; done

    : > "$LOG"
    mono "$DEVICE" "$RUN/ttyDEV" "$@" >> "$LOG" 2>&1 &
    DEVICE_PID=$!
    if [ -z "${PRIBETIX_DEVICE_LOG:-}" ]; then
        tail -n +1 -f "$LOG" &
        TAIL_PID=$!
    fi
    for _ in $(seq 200); do grep -q '^LISTENING' "$LOG" && break; kill -0 "$DEVICE_PID" 2>/dev/null || break; sleep 0.05; done
    if ! grep -q '^LISTENING' "$LOG"; then
        echo "start.sh: the device did not start" >&2
        [ -n "${PRIBETIX_DEVICE_LOG:-}" ] && cat "$LOG" >&2
        exit 1
    fi
}

export PRIBETIX_PNP_ENTITIES="FTDIBUS\\VID_0403+PID_6015+A1B2C3D4A\\0000|USB Serial Port ($RUN/ttyPROG)"
cd "$(dirname "$EXE")"
[ -z "${PRIBETIX_DEVICE_DELAY:-}" ] && start_device "$@"
PATH=$PATH:$STUBS LD_PRELOAD=$SHIM MONO_IOMAP=all mono "$EXE" &
PROGRAM_PID=$!
if [ -n "${PRIBETIX_DEVICE_DELAY:-}" ]; then sleep "$PRIBETIX_DEVICE_DELAY"; start_device "$@"; fi
wait "$PROGRAM_PID"
STATUS=$?
PROGRAM_PID=
exit $STATUS
