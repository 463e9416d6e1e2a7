#!/usr/bin/env bash
# Stops what scripts/start.sh started, by the process ids it wrote.
cd "$(dirname "$0")/../.run" 2>/dev/null || exit 0
for pidfile in nginx.pid fastcgi.pid postgres.pid; do
    [ -f "$pidfile" ] && kill "$(cat "$pidfile")" 2>/dev/null
    rm -f "$pidfile"
done
exit 0
