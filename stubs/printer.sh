#!/bin/sh
# Printer stand-in: a printer is a device, so none is rebuilt here. This starts Debian's CUPS
# (cupsd) and makes a cups-pdf queue named PDF the default printer; a print then lands as a PDF
# in ~/PDF. Needs the Debian packages cups and printer-driver-cups-pdf, and root.
pgrep -x cupsd >/dev/null || cupsd
until lpstat -r | grep -qx "scheduler is running"; do sleep 1; done
lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
