#!/usr/bin/env bash
# Stand-in for the printer: starts CUPS and, when there is no default printer yet, adds Debian's
# cups-pdf virtual printer as queue "PDF" and makes it the default. Every print job then lands as
# a PDF in ~/PDF. Needs the packages cups and printer-driver-cups-pdf.
pgrep -x cupsd > /dev/null || /usr/sbin/cupsd
for i in $(seq 50); do lpstat -r > /dev/null 2>&1 && break; sleep 0.2; done
if ! lpstat -d 2>/dev/null | grep -q "destination:"; then
    lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null
    lpadmin -d PDF
fi
