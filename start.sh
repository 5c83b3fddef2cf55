#!/usr/bin/env bash
# Starts the program on this Linux machine: builds it, runs the docs-server stand-in on
# 127.0.0.1:8089 and runs the program under Mono (under Xvfb where no display is set) from run/,
# the working folder that holds C:/temp, with http_proxy pointing the program at the stand-in and
# FONTCONFIG_FILE at the stand-in for the Windows fonts.
set -e
cd "$(dirname "$0")"
dotnet build src/RalleVan.vbproj -nologo -v q
dotnet build stubs/DocsServer/DocsServer.vbproj -nologo -v q
mkdir -p run/C:/temp run/C:/DITA-OT/DITA-OT-TALLENEX
# Mono's File.Exists does not map the backslashes of a relative path, though opening a file does:
# the DITA-OT panel's existence check finds the version file through a link under its literal name,
# laid only while the version file is there.
link='run/C:\DITA-OT\DITA-OT-TALLENEX\\tallenex_version.txt'
if [ -f run/C:/DITA-OT/DITA-OT-TALLENEX/tallenex_version.txt ]; then
    ln -sfn C:/DITA-OT/DITA-OT-TALLENEX/tallenex_version.txt "$link"
else
    rm -f "$link"
fi
mono stubs/DocsServer/bin/Debug/net48/DocsServer.exe 8089 stubs/DocsServer/www > run/docs-server.log 2>&1 &
trap "kill $!" EXIT
export FONTCONFIG_FILE=$PWD/stubs/fonts.conf
cd run
export MONO_IOMAP=all http_proxy=http://127.0.0.1:8089
if [ -n "$DISPLAY" ]; then
    mono ../src/bin/Debug/net48/RalleVan.exe < /dev/null
else
    xvfb-run -a -s "-screen 0 1280x800x24" mono ../src/bin/Debug/net48/RalleVan.exe < /dev/null
fi
