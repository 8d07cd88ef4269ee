#!/usr/bin/env bash
# Stands in for a printer: Debian's cups-pdf (printer-driver-cups-pdf) as the default printer PDF of a
# local CUPS. Mono's System.Drawing.Printing finds it through libcups (libcups2). Run as root.
set -e
pgrep -x cupsd >/dev/null || cupsd
until lpstat -r >/dev/null 2>&1; do sleep 1; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd -E
lpoptions -d PDF >/dev/null
