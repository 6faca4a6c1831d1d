#!/bin/bash
# Starts the Firebird 3 server when it is not running (there is no systemd here) and gives
# SYSDBA its password once, through embedded isql on the security database.
set -e
if ! (exec 3<>/dev/tcp/127.0.0.1/3050) 2>/dev/null; then
  if [ ! -f /var/lib/firebird/3.0/.sysdba-set ]; then
    echo "create or alter user SYSDBA password 'masterkey'; commit;" | \
      isql-fb -q -user SYSDBA /var/lib/firebird/3.0/system/security3.fdb >/dev/null
    touch /var/lib/firebird/3.0/.sysdba-set
  fi
  /usr/sbin/fbguard -daemon -forever
  for i in $(seq 1 50); do
    (exec 3<>/dev/tcp/127.0.0.1/3050) 2>/dev/null && break
    sleep 0.2
  done
fi
