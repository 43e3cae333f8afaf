#!/usr/bin/env bash
# Stand-in for a printer: installs Debian's CUPS with its PDF printer, starts the CUPS server and
# makes the PDF printer the default. A page printed here lands as a PDF in ~/PDF of the user who
# printed.
set -euo pipefail
export DEBIAN_FRONTEND=noninteractive
apt-get install -y cups printer-driver-cups-pdf poppler-utils
pgrep -x cupsd >/dev/null || cupsd
for _ in $(seq 50); do lpstat -r >/dev/null 2>&1 && break; sleep 0.2; done
lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_noopt.ppd
lpadmin -d PDF
