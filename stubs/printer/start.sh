#!/usr/bin/env bash
# Starts the stand-in printer: a private CUPS server (Debian's cups) with one queue,
# HagakiPrinter, whose jobs land as PostScript files in $HAGAKI_PRINT_DIR (default
# /tmp/hagaki-print). Source it, or export CUPS_SERVER as it prints, so that Mono prints there.
here=$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)
root=/tmp/hagaki-cups
out=${HAGAKI_PRINT_DIR:-/tmp/hagaki-print}
export CUPS_SERVER=$root/cups.sock
if [ -S "$CUPS_SERVER" ] && lpstat -p HagakiPrinter >/dev/null 2>&1; then
  echo "CUPS_SERVER=$CUPS_SERVER"; return 0 2>/dev/null || exit 0
fi
mkdir -p $root/bin/backend $root/spool $root/tmp $root/cache $root/state $root/log $root/ppd "$out"
chmod 777 "$out"; chmod 1777 $root/tmp; chmod 755 $root $root/bin $root/bin/backend
for d in /usr/lib/cups/*; do [ "$(basename "$d")" = backend ] || ln -sfn "$d" $root/bin/; done
ln -sfn /usr/lib/cups/backend/* $root/bin/backend/ 2>/dev/null
install -m 755 "$here/hagaki-backend" $root/bin/backend/hagaki
cat > $root/cupsd.conf <<CONF
Listen $CUPS_SERVER
LogLevel warn
WebInterface No
<Location />
  Order allow,deny
  Allow all
</Location>
CONF
cat > $root/cups-files.conf <<CONF
ServerRoot $root
ServerBin $root/bin
RequestRoot $root/spool
TempDir $root/tmp
CacheDir $root/cache
StateDir $root/state
AccessLog $root/log/access_log
ErrorLog $root/log/error_log
PageLog $root/log/page_log
FileDevice Yes
Sandboxing Relaxed
CONF
/usr/sbin/cupsd -c $root/cupsd.conf -s $root/cups-files.conf
for i in $(seq 50); do [ -S "$CUPS_SERVER" ] && break; sleep 0.1; done
lpadmin -p HagakiPrinter -E -v "hagaki:$out" -P "$here/HagakiPrinter.ppd"
lpadmin -d HagakiPrinter
echo "CUPS_SERVER=$CUPS_SERVER"
