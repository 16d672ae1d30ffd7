#!/bin/bash
# Starts one program as a user runs it, with the stand-ins it needs (see README.md):
#   bash start.sh ZentaTix|AgingForm|TD_JIG|JalleZa
set -e
cd "$(dirname "$0")"
case "$1" in
    ZentaTix) project=ZentaTix/src/ZentaTix.vbproj ;;
    AgingForm) project=ZentaTix/AgingForm/AgingForm.vbproj ;;
    TD_JIG) project=ZentaTix/TD_JIG/TD_JIG.vbproj ;;
    JalleZa) project=JalleZa/src/JalleZa.vbproj; bash services.sh ;;
    *) echo "usage: bash start.sh ZentaTix|AgingForm|TD_JIG|JalleZa"; exit 2 ;;
esac
dotnet build "$project" -nologo -v q
bash stubs/serial-device.sh
MONO_IOMAP=all LD_PRELOAD="$PWD/stubs/ptyshim/bin/ptyshim.so" mono "$(dirname "$project")/bin/Debug/net48/$1.exe"
