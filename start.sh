#!/usr/bin/env bash
# Builds TaldeRo and starts it against stubs/RadioService, the stand-in for the station's web
# service, on localhost (port PORT, default 8093): the built program's settings file
# (TaldeRo.exe.config) gets the service URL, the code keeps the station's own.
set -e
cd "$(dirname "$0")"
port=${PORT:-8093}
dotnet build src/TaldeRo.vbproj
dotnet build stubs/RadioService/RadioService.vbproj
mono stubs/RadioService/bin/Debug/net48/RadioService.exe "$port" 10000 stubs/RadioService/nowplaying.txt &
trap 'kill $!' EXIT
sed -i "s#<value>http://[^<]*CaldeLixRadioIRService.asmx</value>#<value>http://localhost:$port/CaldeLixRadioIRService.asmx</value>#" src/bin/Debug/net48/TaldeRo.exe.config
mono src/bin/Debug/net48/TaldeRo.exe
