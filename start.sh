#!/usr/bin/env bash
# Starts the PIIS-23 board's stand-in (stubs/) on the pseudo-terminal /tmp/ttyPIIS, on a fresh copy
# of stubs/device.txt, then the program with the library that lets Mono open that port.
set -e
cd "$(dirname "$0")"
dotnet build src -nologo -v q
dotnet build stubs -nologo -v q
mkdir -p "$HOME/Templates"   # where the program keeps heu02uspw.dat
cp stubs/device.txt /tmp/piis-device.txt
socat PTY,link=/tmp/ttyPIIS,raw,echo=0 EXEC:"mono stubs/bin/Debug/net48/AvrDevice.exe /tmp/piis-device.txt" &
trap 'kill $!' EXIT
MONO_IOMAP=all LD_PRELOAD="$PWD/stubs/bin/ptyioctl.so" mono src/bin/Debug/net48/DalveLin.exe
