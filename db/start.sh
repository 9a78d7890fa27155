#!/bin/bash
# Starts the project's own MariaDB: data in db/data, 127.0.0.1:3306, socket db/data/mysqld.sock.
# Lenient sql_mode (no STRICT_*, zero dates allowed) and backslashes plain text, as SQL Server has them.
# A new data folder gets schema.sql and seed.sql. Running it again while it runs does nothing.
cd "$(dirname "$0")" || exit 1
D="$PWD/data"; SOCK="$D/mysqld.sock"; U="$(id -un)"
ping() { mariadb-admin --socket="$SOCK" -uroot ping >/dev/null 2>&1; }
if ping; then echo "MariaDB already running"; exit 0; fi
OPTS=(--no-defaults --user="$U" --datadir="$D" --lower-case-table-names=1
      --character-set-server=utf8mb4 --collation-server=utf8mb4_general_ci --sql-mode=NO_BACKSLASH_ESCAPES)
if [ ! -d "$D/mysql" ]; then
  mkdir -p "$D"
  mariadb-install-db "${OPTS[@]}" --auth-root-authentication-method=normal --skip-test-db >"$D/install.log" 2>&1 \
    || { cat "$D/install.log"; exit 1; }
fi
setsid mariadbd "${OPTS[@]}" --socket="$SOCK" --port=3306 --bind-address=127.0.0.1 --skip-name-resolve \
  --pid-file="$D/mysqld.pid" --log-error="$D/error.log" </dev/null >/dev/null 2>&1 &
for i in $(seq 60); do ping && break; sleep 0.5; done
ping || { echo "MariaDB did not start"; tail -20 "$D/error.log"; exit 1; }
if [ ! -f "$D/loaded" ]; then
  cat schema.sql seed.sql | mariadb --socket="$SOCK" -uroot --default-character-set=utf8mb4 || exit 1
  touch "$D/loaded"
fi
echo "MariaDB running on 127.0.0.1:3306"
