#!/bin/sh
# Printer stand-in: the program prints through CUPS, and this machine has no printer. This script
# installs nothing; it starts cupsd (from Debian's cups) and makes Debian's cups-pdf the default
# queue "PDF", which writes each printout as a PDF (for root, under ~/PDF). Run it as root.
set -e
pgrep -x cupsd >/dev/null || cupsd
for i in 1 2 3 4 5 6 7 8 9 10; do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 1; done
lpadmin -p PDF -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd -E
lpadmin -d PDF
# A second queue, "Second", so that a printer can be chosen in the Print dialog.
lpadmin -p Second -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd -E
