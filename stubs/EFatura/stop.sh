#!/bin/bash
# Stand-in for the e-invoice integrator's IntegrationService (SOAP): stops the one start.sh started on $EFAT_PORT (8089).
PIDFILE="/tmp/syvato-efat-${EFAT_PORT:-8089}.pid"
if [ -f "$PIDFILE" ]; then kill "$(cat "$PIDFILE")" 2>/dev/null; rm -f "$PIDFILE"; fi
echo "stopped"
