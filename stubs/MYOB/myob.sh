#!/usr/bin/env bash
# MYOB stand-in: stands in for the MYOB accounting program, which the program reaches through ODBC.
# Runs a private PostgreSQL cluster on 127.0.0.1 and, on its first start, creates the database "myob"
# (user myob) from myob.sql; the program reaches it through unixODBC and Debian's PostgreSQL ODBC driver.
#   bash stubs/MYOB/myob.sh start DIR PORT        bash stubs/MYOB/myob.sh stop DIR
set -euo pipefail
export LC_ALL=C   # the cluster needs no locale of the host
dir=$(realpath -m "$2")
bin=$(ls -d /usr/lib/postgresql/*/bin | sort -V | tail -1)
as=()
if [ "$(id -u)" = 0 ]; then as=(runuser -u postgres --); fi   # PostgreSQL refuses to run as root
if [ "$1" = stop ]; then exec "${as[@]}" "$bin/pg_ctl" -D "$dir" -m fast stop; fi
new=0
if [ ! -f "$dir/PG_VERSION" ]; then
  mkdir -p "$dir"
  if [ ${#as[@]} -gt 0 ]; then chown postgres "$dir"; fi
  "${as[@]}" "$bin/initdb" -D "$dir" -U postgres -A trust >/dev/null
  new=1
fi
"${as[@]}" "$bin/pg_ctl" -D "$dir" -l "$dir/log" -w -o "-p $3 -c listen_addresses=127.0.0.1 -c unix_socket_directories=''" start >/dev/null
if [ $new = 1 ]; then
  "$bin/psql" -q -h 127.0.0.1 -p "$3" -U postgres -c "CREATE ROLE myob LOGIN PASSWORD 'myob'" -c "CREATE DATABASE myob OWNER myob"
  "$bin/psql" -q -h 127.0.0.1 -p "$3" -U myob -d myob -v ON_ERROR_STOP=1 -f "$(dirname "$0")/myob.sql"
fi
