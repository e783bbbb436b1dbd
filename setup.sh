#!/usr/bin/env bash
# Installs what the program and its tests need from Debian's packages and makes the cups-pdf
# printer, which writes PDF files to $HOME/PDF, the default printer.
set -e
export DEBIAN_FRONTEND=noninteractive
apt-get update
apt-get install -y --no-install-recommends mono-complete xvfb xauth cups printer-driver-cups-pdf poppler-utils
lpstat -r | grep -q "scheduler is running" || cupsd
until lpstat -r | grep -q "scheduler is running"; do sleep 1; done
lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
