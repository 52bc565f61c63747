#!/bin/bash
# Installs what TORVEVAN needs on Debian (Mono, Xvfb, socat, gcc, CUPS with its PDF printer),
# starts the print server with a default PDF printer, and builds the program, the stand-ins in
# stubs/ and the tests. Sourced by test.sh and start.sh.
set -e
cd "$(dirname "${BASH_SOURCE[0]}")"
need="mono-runtime libmono-system-windows-forms4.0-cil libmono-system-management4.0-cil libmono-system-runtime4.0-cil libmono-posix4.0-cil xvfb xauth socat gcc cups printer-driver-cups-pdf poppler-utils xdg-utils"
missing=$(for p in $need; do dpkg -s "$p" >/dev/null 2>&1 || echo "$p"; done)
if [ -n "$missing" ]; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $missing >/dev/null
fi
# The printer stand-in: cups-pdf as the default printer "PDF" (PDFs land in ~/PDF).
pgrep -x cupsd >/dev/null || /usr/sbin/cupsd
for i in $(seq 50); do lpstat -r 2>/dev/null | grep -q "scheduler is running" && break; sleep 0.2; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null
cupsenable PDF && cupsaccept PDF
lpoptions -d PDF >/dev/null
dotnet build tests/TORVEVAN.Tests.vbproj -nologo -v q
