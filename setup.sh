#!/usr/bin/env bash
# Installs from Debian's packages what the program, its stand-ins and its tests need on this
# machine: Mono with Windows Forms and SQLite, Xvfb with a window manager, Chinese fonts, gcc for the
# user32 stand-in, and CUPS with a PDF printer as the default, where Mono finds its printers.
set -euo pipefail
packages="mono-runtime mono-devel libmono-system-windows-forms4.0-cil libmono-system-data4.0-cil
  libmono-sqlite4.0-cil libgdiplus xvfb xauth openbox fonts-wqy-microhei gcc cups printer-driver-cups-pdf"
missing=$(for p in $packages; do dpkg -s "$p" >/dev/null 2>&1 || echo "$p"; done)
if [ -n "$missing" ]; then
  apt-get update
  DEBIAN_FRONTEND=noninteractive apt-get install -y --no-install-recommends $missing
fi
# A cupsd that does not answer is stopped and started anew.
running() { [[ "$(lpstat -r 2>/dev/null)" == *"is running"* ]]; }
if ! running; then
  pkill -KILL -x cupsd && sleep 1 || true
  /usr/sbin/cupsd
fi
for _ in $(seq 150); do running && break; sleep 0.2; done
running || { echo "cupsd did not start:"; tail -n 20 /var/log/cups/error_log; exit 1; }
# What is printed on this queue lands as a PDF in ~/PDF.
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -E -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
