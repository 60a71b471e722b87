#!/bin/bash
# Stand-in printer: a printer is a device, so this installs and starts Debian's CUPS daemon with
# one queue, PhotoCalc-Datei, made the default printer, whose device appends each job to a file
# (default /tmp/photocalc-druck.ps). Mono prints through CUPS. This Debian CUPS has no file
# backend of its own, so a small backend "datei" does that writing.
set -e
OUT=${1:-/tmp/photocalc-druck.ps}
if ! command -v cupsd >/dev/null || ! command -v lpadmin >/dev/null; then
    DEBIAN_FRONTEND=noninteractive apt-get install -y cups-daemon cups-client >/dev/null
fi
cat > /usr/lib/cups/backend/datei <<'EOS'
#!/bin/sh
# CUPS backend: appends the job (file $6 or standard input) to the file of the URI datei:/PATH.
[ $# -eq 0 ] && { echo 'direct datei "Unknown" "Datei"'; exit 0; }
cat $6 >> "${DEVICE_URI#datei:}"
EOS
chmod 700 /usr/lib/cups/backend/datei
pkill -x cupsd || true
sleep 1
cupsd
for i in $(seq 1 20); do lpstat -r >/dev/null 2>&1 && break; sleep 0.5; done
: > "$OUT"
lpadmin -p PhotoCalc-Datei -E -v "datei:$OUT" -m raw 2>/dev/null
lpadmin -d PhotoCalc-Datei
