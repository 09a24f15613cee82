#!/usr/bin/env bash
# Starts the servo board stand-in (stubs/Board) on a pseudo-terminal linked as COM<PORT> in
# $SERVO_PORT_DIR (/tmp/servo-ports when unset), announced as a usb or bluetooth serial port
# until it stops. The board logs each frame on standard error.
# Usage: stubs/board.sh PORT usb|bluetooth [18 stored offsets]
set -eu
here=$(cd "$(dirname "$0")" && pwd)
dir=${SERVO_PORT_DIR:-/tmp/servo-ports}
exe=$here/Board/bin/Debug/net48/Board.exe
[ -f "$exe" ] || dotnet build "$here/Board/Board.vbproj" >&2
mkdir -p "$dir"
# The board ignores the TERM that socat passes on, and ends when its input closes, so that it
# can take its port out of the device map.
exec socat PTY,link="$dir/COM$1",raw,echo=0 SYSTEM:"trap '' TERM INT; exec mono '$exe' $*"
