#!/bin/bash
# The printer stand-in: CUPS with the PDF queue of printer-driver-cups-pdf as the default printer, so that
# Mono's PrinterSettings.InstalledPrinters lists it and every print ends as a PDF in ~/PDF of the printing user.
set -e
[ -x /usr/sbin/cupsd ] && [ -e /usr/lib/cups/backend/cups-pdf ] ||
  { apt-get update -qq; DEBIAN_FRONTEND=noninteractive apt-get install -y -qq cups printer-driver-cups-pdf; }
up() { lpstat -r 2>/dev/null | grep -q 'scheduler is running'; }
up || /usr/sbin/cupsd
for i in 1 2 3 4 5 6 7 8 9 10; do up && break; sleep 1; done
lpstat -v PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null
lpadmin -d PDF
lpoptions -d PDF >/dev/null
