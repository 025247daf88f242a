#!/usr/bin/env bash
# Printer stand-in, not part of the program: a CUPS queue "PDF" (Debian's cups and
# printer-driver-cups-pdf) is made the default printer, so that printing and print preview
# work on a machine without a printer. Each printed job lands as a PDF file in $HOME/PDF.
set -e
if [ ! -x /usr/sbin/cupsd ] || [ ! -e /usr/lib/cups/backend/cups-pdf ]; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq cups printer-driver-cups-pdf
fi
pgrep -x cupsd >/dev/null || /usr/sbin/cupsd
for i in $(seq 50); do lpstat -r | grep -q 'is running' && break; sleep 0.2; done
lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
lpoptions -d PDF >/dev/null
