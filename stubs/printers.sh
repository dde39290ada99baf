#!/usr/bin/env bash
# Starts Debian's CUPS scheduler (as root) with the PDF queue "PDF", the printer that the
# first-run Setup_Printers row names: Mono lists CUPS queues as the installed printers.
set -eu
sed -i 's/^Listen localhost:631/Listen 127.0.0.1:631/' /etc/cups/cupsd.conf
mkdir -p /run/cups
lpstat -r 2>/dev/null | grep -q "scheduler is running" || cupsd
until lpstat -r 2>/dev/null | grep -q "scheduler is running"; do sleep 0.2; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null
