#!/usr/bin/env bash
# Builds SyvaTo and runs its tests under Mono and Xvfb, with the SQL Server stand-in over PostgreSQL.
# Ends with a line "N passed, N failed".
set -uo pipefail
cd "$(dirname "$0")/.."
need=()
command -v mono >/dev/null && [ -e /usr/lib/mono/4.5/System.Windows.Forms.dll ] || need+=(mono-complete)
command -v xvfb-run >/dev/null || need+=(xvfb xauth)
[ -x /usr/lib/postgresql/15/bin/postgres ] || need+=(postgresql)
command -v lpstat >/dev/null || need+=(cups cups-client printer-driver-cups-pdf)
command -v pdftotext >/dev/null || need+=(poppler-utils)
locale -a 2>/dev/null | grep -qi '^tr_TR.utf8' || need+=(locales)
if [ ${#need[@]} -gt 0 ]; then
  apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${need[@]}" >/dev/null || exit 1
fi
if ! locale -a 2>/dev/null | grep -qi '^tr_TR.utf8'; then
  sed -i 's/^# *tr_TR.UTF-8/tr_TR.UTF-8/' /etc/locale.gen && locale-gen >/dev/null
fi
export LANG=tr_TR.UTF-8 MONO_IOMAP=all
# CUPS with a PDF printer "PDF" as the default one (cups-pdf writes to ~/PDF)
pgrep -x cupsd >/dev/null || { /usr/sbin/cupsd; sleep 1; }
lpstat -p PDF >/dev/null 2>&1 || { lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd && lpadmin -d PDF; } 2>/dev/null
dotnet build SyvaTo.slnx -c Release -v q -nologo 2>&1 | grep -E "error|Warn|Error" | sort -u | head -50
[ -f tests/SyvaTo.Tests/bin/Release/net48/SyvaTo.Tests.dll ] || { echo "0 passed, 1 failed"; exit 1; }
bash stubs/SqlServer/start.sh || { echo "0 passed, 1 failed"; exit 1; }
bash stubs/EFatura/start.sh || { echo "0 passed, 1 failed"; exit 1; }
out=$(mktemp)
pkgs=$(dotnet nuget locals global-packages -l | sed 's/^[^:]*: *//')
xvfb-run -a -s "-screen 0 1920x1080x24" mono "$pkgs/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
  tests/SyvaTo.Tests/bin/Release/net48/SyvaTo.Tests.dll -noshadow -parallel none 2>&1 | tee "$out"
bash stubs/SqlServer/stop.sh >/dev/null 2>&1
bash stubs/EFatura/stop.sh >/dev/null 2>&1
sum=$(grep -E "Total: [0-9]+" "$out" | tail -1)
total=$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<<"$sum"); failed=$(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<<"$sum")
errors=$(sed -E 's/.*Errors: ([0-9]+).*/\1/' <<<"$sum"); skipped=$(sed -E 's/.*Skipped: ([0-9]+).*/\1/' <<<"$sum")
if [ -z "$sum" ]; then echo "0 passed, 1 failed"; exit 1; fi
failed=$((failed + errors)); passed=$((total - failed - skipped))
echo "$passed passed, $failed failed"
[ "$failed" -eq 0 ] && [ "$total" -gt 0 ]
