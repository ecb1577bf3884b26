#!/bin/sh
# Stand-in printer: this machine has no printer, so CUPS with the cups-pdf queue (Debian's cups and
# printer-driver-cups-pdf) takes its place. Starts the scheduler and makes the PDF queue the
# default printer; printed pages land as PDF files in PDF/ in the home (from /etc/passwd) of the user who prints.
pgrep -x cupsd >/dev/null || cupsd
for i in 1 2 3 4 5 6 7 8 9 10; do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 1; done
lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
