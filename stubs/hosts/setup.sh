#!/bin/bash
# Prepares this machine (Debian, as root) for building, running and testing the three programs,
# with the stand-ins for the hosts they reach (README "Stand-ins"): Debian packages, the server
# names pointed at 127.0.0.1, a throwaway CA trusted by Mono, the win32 stand-in library, the
# driver zip, and the servers (driver download, SMTP with STARTTLS, internet check, CUPS with a
# PDF printer). The README start commands and .ci/run both call it; running it again is harmless.
# State (certificates, served files, mail, PDFs, logs) lives in /var/tmp/gymstubs.
set -euo pipefail
stubs=$(cd "$(dirname "$0")/.." && pwd)
state=/var/tmp/gymstubs
mkdir -p "$state"/{ca,www/download,mail,pdf,log}

packages="mono-complete xvfb xauth libmono-sqlite4.0-cil libsqlite3-0 sqlite3 ca-certificates
  ca-certificates-mono python3 python3-aiosmtpd openssl cups cups-client cups-bsd
  printer-driver-cups-pdf xdg-utils poppler-utils imagemagick fontconfig libfontconfig-dev gcc libc6-dev openbox
  libxtst6"
if ! dpkg -s $packages >/dev/null 2>&1; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq --no-install-recommends $packages >/dev/null
fi

# The servers' names point at this machine.
for name in www.zentrix.example smtpout.secureserver.net espanol.yahoo.com; do
  grep -qE "^127\.0\.0\.1[[:space:]].*\b$name\b" /etc/hosts || echo "127.0.0.1 $name" >> /etc/hosts
done

# A throwaway CA and a certificate for the TLS servers' names, trusted system-wide and by Mono.
cd "$state/ca"
if [ ! -f server.crt ]; then
  openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj "/CN=gymstubs test CA" \
    -keyout ca.key -out ca.crt 2>/dev/null
  openssl req -newkey rsa:2048 -nodes -subj "/CN=smtpout.secureserver.net" \
    -keyout server.key -out server.csr 2>/dev/null
  printf 'subjectAltName=DNS:smtpout.secureserver.net,DNS:espanol.yahoo.com,DNS:www.zentrix.example\n' > san.ext
  openssl x509 -req -in server.csr -CA ca.crt -CAkey ca.key -CAcreateserial -days 3650 \
    -extfile san.ext -out server.crt 2>/dev/null
fi
if ! cmp -s ca.crt /usr/local/share/ca-certificates/gymstubs-ca.crt; then
  cp ca.crt /usr/local/share/ca-certificates/gymstubs-ca.crt
  update-ca-certificates >/dev/null 2>&1   # its mono-keystore hook runs cert-sync
fi

# Windows DLL stand-in; each program's App.config maps the DLL names to this path. Mono also
# reads those maps from /etc/mono/assemblies, by assembly name: that covers the copies the
# installer writes under other file names without a .config beside them.
cc -shared -fPIC -O2 "$stubs/win32/win32.c" -o /usr/local/lib/libwin32stub.so -lfontconfig
for program in 001_UpdateSGP/src/UpdateSGP 003_QuateVik/src/QuateVik; do
  name=$(basename $program)
  mkdir -p /etc/mono/assemblies/$name
  cp "$stubs/../$(dirname $program)/App.config" /etc/mono/assemblies/$name/$name.config
done

# Driver download: the zip holds the installer stand-ins as DRIVER DP/01.SDK and 02.RTE setup.exe.
/usr/bin/python3 - "$state/www/download/DRIVERDP4500.zip" "$stubs/bin" <<'EOF'
import sys, zipfile
with zipfile.ZipFile(sys.argv[1], 'w') as z:
    for part in ('01.SDK', '02.RTE'):
        z.write(sys.argv[2] + '/C:\\ZENTRIX\\DRIVERDP\\DRIVER DP\\%s\\setup.exe' % part, 'DRIVER DP/%s/setup.exe' % part)
EOF

listening() { (exec 3<>"/dev/tcp/127.0.0.1/$1") 2>/dev/null; }
start() {  # start PORT NAME COMMAND...: runs COMMAND in the background unless PORT answers
  local port=$1 name=$2; shift 2
  listening "$port" && return
  setsid nohup "$@" >"$state/log/$name.log" 2>&1 </dev/null &
  for _ in $(seq 50); do listening "$port" && return; sleep 0.1; done
  echo "setup.sh: $name did not start, see $state/log/$name.log" >&2; exit 1
}
# One HTTPS server answers both names on 443: the driver download and the internet check.
start 443 https /usr/bin/python3 -c 'import sys, ssl, functools, http.server as h
s = h.ThreadingHTTPServer(("", 443), functools.partial(h.SimpleHTTPRequestHandler, directory=sys.argv[1]))
c = ssl.SSLContext(ssl.PROTOCOL_TLS_SERVER); c.load_cert_chain(sys.argv[2], sys.argv[3])
s.socket = c.wrap_socket(s.socket, server_side=True); s.serve_forever()' "$state/www" "$state/ca/server.crt" "$state/ca/server.key"
start 3535 smtp /usr/bin/python3 "$stubs/hosts/smtp.py" "$state/mail" "$state/ca/server.crt" "$state/ca/server.key"

# Printer: CUPS with the cups-pdf queue "PDF" as the default; printed jobs land in $state/pdf.
sed -i -e "s|^#\?Out .*|Out $state/pdf|" -e "s|^#\?AnonDirName .*|AnonDirName $state/pdf|" /etc/cups/cups-pdf.conf
lpstat -r 2>/dev/null | grep -q "is running" || cupsd
for _ in $(seq 50); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.1; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null
lpadmin -d PDF
