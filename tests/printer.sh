#!/usr/bin/env bash
# The stand-in printer: CUPS with its PDF printer "PDF" as the default; the pages land in
# /var/spool/cups-pdf/ANONYMOUS (or ~/PDF).
set -e
pgrep -x cupsd >/dev/null || cupsd
for i in 1 2 3 4 5 6 7 8 9 10; do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 1; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
