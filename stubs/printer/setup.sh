#!/bin/sh
# Stand-in for a printer: Debian's CUPS with its PDF printer (printer-driver-cups-pdf), made the default queue, so the
# program's Print and PrintPreview calls (Mono prints through CUPS) have a printer; each job lands as a PDF in ~/PDF.
# Run as root; safe to run again.
set -e
lpstat -r 2>&1 | grep -q 'scheduler is running' || { cupsd; i=0; until lpstat -r 2>&1 | grep -q 'scheduler is running' || [ $i -gt 20 ]; do i=$((i + 1)); sleep 1; done; }
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null
lpoptions -d PDF >/dev/null
