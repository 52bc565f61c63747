#!/bin/bash
# Starts TORVEVAN as a user runs it, with its stand-ins: the stand-in radio on one end of a
# socat pty pair (the other end is COM5 beside the program), the WMI stand-in that finds it,
# the native libraries and the PDF printer. The radio keeps its memory in radio5.img there.
# Use: ./start.sh [radio setting=value ...]   (see stubs/README.md for the settings)
. "$(dirname "$0")/setup.sh"
cd src/bin/Debug/net48
export TORVEVAN_DEVICES=${TORVEVAN_DEVICES:-/tmp/torvevan-devices}
rm -f "$TORVEVAN_DEVICES"/radio-COM5
socat pty,raw,echo=0,link=COM5 pty,raw,echo=0,link=radio5 & socat_pid=$!
while [ ! -e radio5 ]; do sleep 0.1; done
mono ../../../../stubs/radio/bin/Debug/net48/radio.exe radio5 radio5.img port=5 default=ALLARIA-147M_default.rdf "$@" > radio5.log & radio_pid=$!
trap 'kill $radio_pid $socat_pid 2>/dev/null' EXIT
MONO_IOMAP=all LD_PRELOAD=$PWD/libptymodem.so mono TORVEVAN.exe
