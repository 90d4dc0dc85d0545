#!/usr/bin/env bash
# Builds Radio Cache and DORSARA and runs every test, installing what is missing first.
set -euo pipefail
cd "$(dirname "$0")"

packages="mono-complete xvfb libgdiplus sqlite3 poppler-utils python3-aiosmtpd openssl"
missing=$(for p in $packages; do dpkg -s "$p" >/dev/null 2>&1 || echo "$p"; done)
if [ -n "$missing" ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $missing >/dev/null
fi

# The forms need an X display.
if [ -z "${DISPLAY:-}" ]; then
  Xvfb :99 -screen 0 1400x900x24 >/dev/null 2>&1 &
  export DISPLAY=:99
  sleep 1
fi
export MONO_IOMAP=all

# SendGmail's tests talk to the SMTP stand-in on 127.0.0.1:587.
bash stubs/start-smtp.sh

runner=~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
status=0; passed=0; failed=0
for project in tests/*/*.vbproj; do
  dotnet build "$project" -nologo -v quiet
  name=$(basename "$project" .vbproj)
  log=$(mktemp)
  (cd "$(dirname "$project")/bin/Debug/net48" && mono "$runner" "$name.dll" -parallel none -noshadow) | tee "$log" || status=1
  total=$(sed -n 's/.*Total: \([0-9]*\).*/\1/p' "$log" | tail -1)
  fails=$(sed -n 's/.*Failed: \([0-9]*\).*/\1/p' "$log" | tail -1)
  errors=$(sed -n 's/.*Errors: \([0-9]*\).*/\1/p' "$log" | tail -1)
  [ -n "$total" ] || { status=1; continue; }
  passed=$((passed + total - fails)); failed=$((failed + fails + errors))
done
echo "$passed passed, $failed failed"
[ "$failed" = 0 ] || status=1
exit $status
