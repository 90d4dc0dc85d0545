#!/usr/bin/env bash
# Starts the SMTP stand-in (stubs/smtp_server.py) in the background on 127.0.0.1:587, unless
# something already answers there. Its certificate for localhost is made once in $dir and
# given to Mono's trust store; the messages it receives go to $dir/messages.log.
set -euo pipefail
dir=${TMPDIR:-/tmp}/smtp-stand-in
answers() { (exec 3<>/dev/tcp/127.0.0.1/587) 2>/dev/null; }
answers && exit 0
missing=$(for p in python3-aiosmtpd openssl ca-certificates-mono; do dpkg -s "$p" >/dev/null 2>&1 || echo "$p"; done)
if [ -n "$missing" ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $missing >/dev/null
fi
mkdir -p "$dir"
[ -f "$dir/cert.pem" ] || openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj /CN=localhost \
  -addext subjectAltName=DNS:localhost -keyout "$dir/key.pem" -out "$dir/cert.pem" 2>/dev/null
# Twice: when it replaces an older localhost certificate, the first run also drops the new one.
for _ in 1 2; do cert-sync --user "$dir/cert.pem" >/dev/null; done
nohup /usr/bin/python3 -W ignore::DeprecationWarning "$(dirname "$0")/smtp_server.py" "$dir" >>"$dir/messages.log" 2>&1 &
for _ in $(seq 50); do answers && exit 0; sleep 0.2; done
echo "SMTP stand-in did not start; see $dir/messages.log" >&2; exit 1
