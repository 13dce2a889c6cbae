#!/usr/bin/env bash
# Makes this machine ready to run the program: the stand-in printer (CUPS with its PDF queue, pages
# land in ~/PDF) and a Desktop folder for the saved datasheets. Needs root, as lpadmin does.
pgrep -x cupsd >/dev/null || /usr/sbin/cupsd
for wait in $(seq 1 50); do lpstat -r >/dev/null 2>&1 && break; sleep 0.2; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null
mkdir -p "$HOME/Desktop"
