#!/usr/bin/env bash
# Stand-in for the office printer: Mono's page setup and print preview refuse to open without an installed
# printer, so this starts CUPS (Debian package cups) with one queue, Preview, whose output is thrown away.
set -eu
conf=/etc/cups/cups-files.conf
grep -q '^FileDevice Yes' "$conf" || echo 'FileDevice Yes' >> "$conf"
pgrep -x cupsd >/dev/null || cupsd
for i in $(seq 1 30); do lpstat -r >/dev/null 2>&1 && break; sleep 1; done
lpstat -p Preview >/dev/null 2>&1 || lpadmin -p Preview -E -v file:///dev/null -m drv:///sample.drv/generic.ppd 2>/dev/null
lpadmin -d Preview
echo "Printer ready: Preview"
