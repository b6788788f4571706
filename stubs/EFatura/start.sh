#!/bin/bash
# Stand-in for the e-invoice integrator's IntegrationService (SOAP): builds it and starts it on 127.0.0.1:$EFAT_PORT (8089).
# Env: EFAT_PORT, EFAT_LOG (default /tmp/syvato-efat.log), EFAT_ARTIFACTS (build output, default /tmp/art-efat-standin).
set -e
HERE="$(cd "$(dirname "$0")" && pwd)"
PORT="${EFAT_PORT:-8089}"
LOG="${EFAT_LOG:-/tmp/syvato-efat.log}"
ART="${EFAT_ARTIFACTS:-/tmp/art-efat-standin}"
PIDFILE="/tmp/syvato-efat-$PORT.pid"
dotnet build "$HERE/EFatura.vbproj" --artifacts-path "$ART" -c Release -v q -nologo >"$ART.build.log" 2>&1 || { cat "$ART.build.log"; exit 1; }
DLL="$(find "$ART/bin" -name EFaturaStandIn.dll | head -1)"
if [ -f "$PIDFILE" ] && kill -0 "$(cat "$PIDFILE")" 2>/dev/null; then kill "$(cat "$PIDFILE")"; sleep 1; fi
nohup dotnet "$DLL" "$PORT" >"$LOG" 2>&1 &
echo $! >"$PIDFILE"
for i in $(seq 1 100); do
  if (exec 3<>/dev/tcp/127.0.0.1/"$PORT") 2>/dev/null; then echo "e-invoice service stand-in on 127.0.0.1:$PORT (log $LOG)"; exit 0; fi
  if ! kill -0 "$(cat "$PIDFILE")" 2>/dev/null; then cat "$LOG"; exit 1; fi
  sleep 0.2
done
echo "stand-in did not start listening; see $LOG"; exit 1
