#!/usr/bin/env bash
# Installs from Debian's packages what the program, its stand-ins and its tests need on this
# machine: Mono with Windows Forms and SQLite, Xvfb with a window manager, and Chinese fonts.
set -euo pipefail
packages="mono-runtime mono-devel libmono-system-windows-forms4.0-cil libmono-system-data4.0-cil
  libmono-sqlite4.0-cil libgdiplus xvfb xauth openbox fonts-wqy-microhei"
missing=$(for p in $packages; do dpkg -s "$p" >/dev/null 2>&1 || echo "$p"; done)
if [ -n "$missing" ]; then
  apt-get update
  DEBIAN_FRONTEND=noninteractive apt-get install -y --no-install-recommends $missing
fi
