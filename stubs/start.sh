#!/usr/bin/env bash
# Starts the program on this machine with its stand-ins: the platform's server stand-in on 127.0.0.1 (port 18650,
# app_id 1000, app_key local-key), the program's settings pointed at it, the browser stand-in on PATH; the window
# opens on $DISPLAY, or under Xvfb when there is none.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build src/Tts.vbproj -nologo -v q
dotnet build stubs/AiPlatServer/AiPlatServer.vbproj -nologo -v q
mono stubs/AiPlatServer/bin/Debug/net48/AiPlatServer.exe 18650 1000 local-key &
trap 'kill $! 2>/dev/null' EXIT
config=src/bin/Debug/net48/Tts.exe.config
sed -i -E -e 's#(key="Tts.app_id" value=")[^"]*#\11000#' -e 's#(key="Tts.app_key" value=")[^"]*#\1local-key#' \
  -e 's#(key="AiPlat.TTS.url" value=")[^"]*#\1http://127.0.0.1:18650/fcgi-bin/aai/aai_tts#' "$config"
export PATH="$PWD/stubs/browser:$PATH"
if [ -n "${DISPLAY:-}" ]; then mono src/bin/Debug/net48/Tts.exe; else xvfb-run -a mono src/bin/Debug/net48/Tts.exe; fi
