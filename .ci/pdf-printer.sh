#!/usr/bin/env bash
# A printer is a device: CUPS with its PDF driver (Debian's packages) gives this machine a default printer "PDF",
# so the program's prints (Mono's PrintDocument goes through libcups) land as PDF files in ~/PDF of the user who prints.
set -eu
PKG="cups printer-driver-cups-pdf"
if ! dpkg -s $PKG >/dev/null 2>&1; then
  apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $PKG >/dev/null
fi
running() { lpstat -r 2>/dev/null | grep -q "scheduler is running"; }
running || cupsd
for i in $(seq 1 20); do running && break; sleep 0.25; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
lpstat -d 2>/dev/null | grep -q ": PDF$" || lpadmin -d PDF
