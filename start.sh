#!/usr/bin/env bash
# Builds the program and the stand-ins, starts the storage stand-in on 127.0.0.1:${PORT:-8088}
# with its data in ${DATA:-server-data}, points the RemoteURL setting at it and starts the program
# under Mono on $DISPLAY (default :0). Arguments are passed to the program.
set -eo pipefail
top=$(cd "$(dirname "$0")" && pwd)
port=${PORT:-8088}
for p in src stubs/server stubs/System.Management; do dotnet build "$top/$p" -nologo -v q; done
mono "$top/stubs/server/bin/Debug/server.exe" "$port" "${DATA:-$top/server-data}" &
server=$!
trap 'kill $server' EXIT
sed -i "s#<value>http://[^<]*</value>#<value>http://127.0.0.1:$port</value>#" "$top/src/bin/Debug/brabezo.exe.config"
cd "$top/src/bin/Debug"
DISPLAY=${DISPLAY:-:0} MONO_IOMAP=all MONO_PATH="$top/stubs/System.Management/bin/Debug" PATH="$top/stubs:$PATH" mono brabezo.exe "$@"
