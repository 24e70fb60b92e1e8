#!/usr/bin/env bash
# Starts the licence-server stand-in (stubs/), then the program from the folder that holds its
# NPC.txt, pointed at the stand-in through http_proxy; stops the stand-in when the program ends.
cd "$(dirname "$0")" || exit 1
port=${LICENCE_PORT:-8917}
mono stubs/bin/Debug/net48/LicenceServer.exe "$port" &
stand_in=$!
trap 'kill $stand_in' EXIT
until (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null; do sleep 0.2; done
cd src/bin/Debug/net48 && http_proxy="http://127.0.0.1:$port" mono NPCtxtEditor.exe
