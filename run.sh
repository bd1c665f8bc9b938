#!/bin/sh
# Starts QUANEDEX Sys Info under Mono with its stand-ins from stubs/ (see README.md).
here=$(cd "$(dirname "$0")" && pwd)
dotnet build "$here/DNSysInfo/src/DNSysInfo.vbproj" -nologo -v q || exit 1
port=${UPDATE_PORT:-8931}
python3 "$here/stubs/update-server.py" "$here/stubs/updates" "$port" &
server=$!
export http_proxy="http://127.0.0.1:$port/" PATH="$here/stubs/bin:$PATH" MONO_IOMAP=all
mono "$here/DNSysInfo/src/bin/Debug/net48/QUANEDEX Sys Info.exe"
# Reset restarts the program (started before this copy ends): the stand-ins stay while a copy runs.
while grep -qs "QUANEDEX Sys Info[.]exe" /proc/[0-9]*/cmdline; do sleep 2; done
kill "$server"
