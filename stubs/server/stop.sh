#!/bin/bash
# Stops the stand-in update and licence server and removes its /etc/hosts line
# (--keep-hosts keeps it, used by start.sh on a restart).
ORDNER=${STUBSERVER_DIR:-/tmp/hoai-updateserver}
[ -f "$ORDNER/server.pid" ] && kill "$(cat "$ORDNER/server.pid")" 2>/dev/null
rm -f "$ORDNER/server.pid"
if [ "$1" != "--keep-hosts" ]; then
  grep -v "www.updates.example" /etc/hosts > /tmp/hosts.$$ && cat /tmp/hosts.$$ > /etc/hosts
  rm -f /tmp/hosts.$$
fi
exit 0
