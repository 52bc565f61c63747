#!/bin/bash
# Installs what TORVEVAN needs on Debian (Mono, Xvfb, socat, CUPS with its PDF printer, gcc),
# then builds the program, the stand-ins in stubs/ and the tests. Sourced by test.sh and start.sh.
set -e
cd "$(dirname "${BASH_SOURCE[0]}")"
need="mono-runtime libmono-system-windows-forms4.0-cil libmono-system-management4.0-cil libmono-system-runtime4.0-cil libmono-posix4.0-cil xvfb xauth socat cups printer-driver-cups-pdf poppler-utils gcc"
missing=$(for p in $need; do dpkg -s "$p" >/dev/null 2>&1 || echo "$p"; done)
if [ -n "$missing" ]; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $missing >/dev/null
fi
dotnet build tests/TORVEVAN.Tests.vbproj -nologo -v q
