#!/bin/sh
# Printer stand-in: there is no printer here, so CUPS with the CUPS-PDF virtual printer becomes
# the default printer. Each job lands as a PDF in /var/spool/cups-pdf/<user>. Run it as root.
set -e
sed -i 's|^Out .*|Out /var/spool/cups-pdf/${USER}|' /etc/cups/cups-pdf.conf
pgrep -x cupsd >/dev/null || cupsd
until lpstat -r >/dev/null 2>&1; do sleep 1; done
lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
