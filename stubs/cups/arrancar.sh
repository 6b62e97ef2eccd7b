#!/usr/bin/env bash
# Stand-in for the pharmacy's label printer: Debian's CUPS with cups-pdf (printer-driver-cups-pdf).
# Starts cupsd when it is not running and adds the default queue PDF (as root); each print job
# lands as a PDF file in $HOME/PDF of the user who prints (/root/PDF for root).
set -euo pipefail
pgrep -x cupsd > /dev/null || { /usr/sbin/cupsd; for i in $(seq 30); do lpstat -r | grep -q "is running" && break; sleep 1; done; }
lpstat -p PDF > /dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd 2> /dev/null
lpadmin -d PDF
