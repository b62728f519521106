#!/usr/bin/env bash
# The printer's stand-in: Debian's cups-pdf virtual printer, made the default printer. Its pages
# come out as PDF files in the folder PDF of the printing user's home directory.
set -euo pipefail
pgrep -x cupsd >/dev/null || cupsd
for _ in $(seq 40); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.25; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null
lpadmin -d PDF
