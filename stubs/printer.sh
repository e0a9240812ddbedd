#!/usr/bin/env bash
# Stand-in for a printer: CUPS with its PDF printer (Debian's cups and printer-driver-cups-pdf),
# the default printer, which writes each job as a PDF into the printing user's ~/PDF.
# Starts cupsd unless it runs and adds the printer once.
set -e
sudo=$(command -v sudo || true)
pgrep -x cupsd >/dev/null || $sudo cupsd
for i in $(seq 20); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.5; done
lpstat -p PDF >/dev/null 2>&1 || $sudo lpadmin -p PDF -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd -E
$sudo lpadmin -d PDF
