#!/bin/bash
# Stands in for the Windows printer: a CUPS PDF queue ("PDF", the default) that Mono's printing
# (PrinterSettings, PaperSizes, print preview) reaches through libcups. Idempotent; called by
# start.sh and .ci/run. Installs Debian's cups + printer-driver-cups-pdf when missing (needs root).
if ! [ -x /usr/sbin/cupsd ] || ! [ -e /usr/lib/cups/backend/cups-pdf ]; then
  apt-get install -y cups printer-driver-cups-pdf >/dev/null 2>&1 ||
    { apt-get update >/dev/null 2>&1 && apt-get install -y cups printer-driver-cups-pdf >/dev/null 2>&1; } ||
    { echo "impressora: cups não instalado" >&2; exit 0; }
fi
lpstat -r 2>/dev/null | grep -q "is running" || { /usr/sbin/cupsd; for i in $(seq 50); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.1; done; }
# The queue's sheets are the driver's real sizes: its "Custom" 0x0 entry would be the first in the paper list.
PPD=/tmp/lordavio-pdf.ppd
sed '/CustomPageSize True/,/^\*End/d; /CustomPageSize/d' /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd > $PPD
lpadmin -p PDF -E -v cups-pdf:/ -P $PPD 2>/dev/null
[ "$(lpstat -d 2>/dev/null)" = "system default destination: PDF" ] || lpadmin -d PDF
exit 0
