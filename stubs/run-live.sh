#!/bin/bash
# Live start with stand-ins (not part of the program): DIAG4 talks over a socat pty pair to the
# device stand-in (stubs/device) in place of a device on a serial line.
#   stubs/run-live.sh [payload file]        default: stubs/device/samples/dev22.txt
#   (no display: xvfb-run -a stubs/run-live.sh ...; DEVICE_LOG=file sends the stand-in's lines there)
# Starts socat (one end linked as COM1 in a fresh working directory, where DIAG4 runs; the other end
# for the stand-in), builds the modem-line shim (gcc; again when its source is newer) and the
# stand-in when missing, starts the stand-in with the payload file, then DIAG4 with the shim
# preloaded (it reports DTR changes on stderr as "ptyshim: DTR on/off"). DIAG4's COM port setting
# must be 1 (the default). When DIAG4 ends, the stand-in and socat are stopped.
set -e
ROOT=$(cd "$(dirname "$0")/.." && pwd)
PAYLOAD=$(realpath "${1:-$ROOT/stubs/device/samples/dev22.txt}")
SHIM=$ROOT/stubs/serial/bin/ptyshim.so
STUB=$ROOT/stubs/device/bin/Debug/DeviceStub.exe
EXE=$ROOT/001_DIAG4/src/bin/Debug/DIAG4.exe
export MONO_IOMAP=all

[ -f "$EXE" ] || { echo "DIAG4 is not built: dotnet build $ROOT/001_DIAG4/src/DIAG4.vbproj" >&2; exit 1; }
if [ ! "$SHIM" -nt "$ROOT/stubs/serial/ptyshim.c" ]; then
    mkdir -p "$(dirname "$SHIM")"
    gcc -shared -fPIC -o "$SHIM" "$ROOT/stubs/serial/ptyshim.c" -ldl
fi
[ -f "$STUB" ] || dotnet build "$ROOT/stubs/device/DeviceStub.vbproj" -v q -nologo >/dev/null

RUN=$(mktemp -d /tmp/diag4-live.XXXXXX)
PIDS=()
cleanup() {
    for p in "${PIDS[@]}"; do kill "$p" 2>/dev/null || true; done
    wait 2>/dev/null || true
    rm -rf "$RUN"
}
trap cleanup EXIT

socat pty,raw,echo=0,link="$RUN/COM1" pty,raw,echo=0,link="$RUN/DEV" &
PIDS+=($!)
for i in $(seq 50); do [ -e "$RUN/COM1" ] && [ -e "$RUN/DEV" ] && break; sleep 0.1; done

if [ -n "$DEVICE_LOG" ]; then
    mono "$STUB" "$RUN/DEV" "$PAYLOAD" >"$DEVICE_LOG" 2>&1 &
else
    mono "$STUB" "$RUN/DEV" "$PAYLOAD" &
fi
PIDS+=($!)

cd "$RUN"
LD_PRELOAD="$SHIM" mono "$EXE"
