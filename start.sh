#!/bin/sh
# Starts the program, as the README says: builds it, points its setting UpdateServer (in the built
# .exe.config) at the stand-in update server, stubs/update-server, served on 127.0.0.1 by Python's
# static file server, prepares the working folder (stubs/prepare-workdir.sh) and runs the program
# there under Mono with MONO_IOMAP=all, on an Xvfb display when DISPLAY is unset.
# Usage: sh start.sh [WORKING-FOLDER]   (default: ~/GTAVMODCONTROL; it keeps the saved game folder)
set -e
if [ -z "$DISPLAY" ]; then
    exec xvfb-run -a -s "-screen 0 1280x1024x24" sh "$0" "$@"
fi
top=$(cd "$(dirname "$0")" && pwd)
work=${1:-$HOME/GTAVMODCONTROL}
port=${UPDATE_PORT:-8765}
dotnet build "$top/src/GTAVMODCONTROL.vbproj" -nologo -v q
exe=$top/src/bin/Debug/net48/GTAVMODCONTROL.exe
sed -i "s#<value>[^<]*</value>#<value>http://127.0.0.1:$port/</value>#" "$exe.config"
python3 -m http.server "$port" --bind 127.0.0.1 --directory "$top/stubs/update-server" >/dev/null 2>&1 &
server=$!
trap 'kill $server' EXIT
sh "$top/stubs/prepare-workdir.sh" "$work"
cd "$work"
MONO_IOMAP=all mono "$exe"
