#!/usr/bin/env bash
# Builds the program and its tests, starts what they need, runs them; last line: "N passed, N failed".
set -u
cd "$(dirname "$0")/.."
dotnet build tests/RENLENO.Tests/RENLENO.Tests.vbproj -v q -nologo || exit 1
dotnet build stubs/SqlServer/SqlServer.vbproj -v q -nologo || exit 1
export MONO_IOMAP=all
if [ -z "${DISPLAY:-}" ]; then
  Xvfb :91 -screen 0 1280x1024x24 >/dev/null 2>&1 & XVFB=$!
  export DISPLAY=:91
  sleep 1
fi
port=${RENLENO_SQL_PORT:-1433}
export RENLENO_SQL_SERVER="127.0.0.1,$port"
data=$(mktemp -d)
mono stubs/SqlServer/bin/Debug/SqlServer.exe src/Database "$data" "$port" 2>"$data/sqlserver.log" & SQLPID=$!
# Label printer: CUPS with a PDF queue, the default (cups-pdf writes each label to ~/PDF)
pgrep -x cupsd >/dev/null || /usr/sbin/cupsd
lpstat -e 2>/dev/null | grep -qx PDF || { lpadmin -p PDF -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd -E && lpadmin -d PDF; } 2>/dev/null
# SMTP sink on 127.0.0.1:25 (the code's host names point here); mail lands in $RENLENO_MAILDIR/new
export RENLENO_MAILDIR=${RENLENO_MAILDIR:-/tmp/renleno-mail} SMTP=
grep -q smtp.empresa.example /etc/hosts || echo "127.0.0.1 smtp.empresa.example mail.empresa.example" >> /etc/hosts
(exec 3<>/dev/tcp/127.0.0.1/25) 2>/dev/null || { /usr/bin/python3 -m aiosmtpd -n -l 127.0.0.1:25 -c aiosmtpd.handlers.Mailbox "$RENLENO_MAILDIR" >/dev/null 2>&1 & SMTP=$!; }
trap 'kill $SQLPID ${XVFB:-} $SMTP 2>/dev/null' EXIT
sleep 1
out=$(mktemp)
mono ${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe \
  tests/RENLENO.Tests/bin/Debug/RENLENO.Tests.dll -parallel none -noshadow ${XUNIT_ARGS:-} 2>&1 | tee "$out"
line=$(grep -E "Total: [0-9]+" "$out" | tail -1)
total=$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<<"$line"); failed=$(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<<"$line")
errors=$(sed -E 's/.*Errors: ([0-9]+).*/\1/' <<<"$line"); skipped=$(sed -E 's/.*Skipped: ([0-9]+).*/\1/' <<<"$line")
total=${total:-0}; failed=$(( ${failed:-0} + ${errors:-0} )); [ -n "$line" ] || failed=1
passed=$(( total - failed - ${skipped:-0} )); echo "$(( passed < 0 ? 0 : passed )) passed, $failed failed"
[ "$failed" -eq 0 ] && [ "$total" -gt 0 ]
