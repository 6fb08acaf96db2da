#!/usr/bin/env bash
# Stand-in for the printer (a device): a CUPS printer "PDF" from Debian's cups-pdf, the default
# printer; printed pages land as PDF files in $HOME/PDF. .ci/run and start.sh call it.
pgrep -x cupsd >/dev/null || cupsd
for i in $(seq 20); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.5; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd -E
lpadmin -d PDF
