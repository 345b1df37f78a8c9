#!/bin/sh
# Stand-in for the printer: Debian's CUPS with cups-pdf. Starts cupsd if it is not running and adds
# a printer named PDF that writes each job as a PDF into $HOME/PDF.
pgrep -x cupsd >/dev/null || cupsd
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -E -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd
lpstat -d 2>/dev/null | grep -q PDF || lpadmin -d PDF
