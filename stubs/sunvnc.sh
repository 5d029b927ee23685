#!/usr/bin/env bash
# Starts 001 Sun Vnc with the stand-ins in stubs/bin (cmd first on PATH, vncviewer.exe as the
# UltraVNC viewer) from the folder run/sunvnc, with a copy of the built program whose Server
# setting is 127.0.0.1. Each click leaves its command lines in run/sunvnc/stand-in.log.
set -e
stubs=$(cd "$(dirname "$0")" && pwd)
run=$stubs/../run/sunvnc
mkdir -p "$run/C:/Program Files/UltraVNC"
# Mono looks the viewer up under its name as written, backslashes and all, then starts it with
# the backslashes turned into slashes: both names lead to the stand-in.
for viewer in 'C:/Program Files/UltraVNC/vncviewer.exe' 'C:\Program Files\UltraVNC\vncviewer.exe'; do
  ln -sf "$stubs/bin/vncviewer.exe" "$run/$viewer"
done
cp "$stubs"/../001_WindowsApplication1/src/bin/Debug/net48/WindowsApplication1.exe* "$run"
sed -i 's|<value>.*</value>|<value>127.0.0.1</value>|' "$run/WindowsApplication1.exe.config"
cd "$run"
PATH=$stubs/bin:$PATH exec mono WindowsApplication1.exe "$@"
