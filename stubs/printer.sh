#!/usr/bin/env bash
# Stand-in for a printer: starts CUPS (Debian's cups) with Debian's cups-pdf printer "PDF" as the default
# printer, so that LanteLin's reports print to PDF files in $HOME/PDF. Usage: stubs/printer.sh
set -eu
pgrep -x cupsd >/dev/null || cupsd
for i in $(seq 50); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.2; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
