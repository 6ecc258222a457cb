# Starts a MariaDB server for the suite in the folder given (used by .ci/run and by the README's commands).
# Root's password is the one that the code names for its database user.
GW_DB_PASSWORD='<senha_do_banco>'
start_mariadb() {
  local dir=$1
  if mariadb-admin --no-defaults -h127.0.0.1 -P3306 -uroot "-p$GW_DB_PASSWORD" ping >/dev/null 2>&1; then
    return 0   # one already runs on this machine (a developer's): use it
  fi
  MARIADB_DIR=$dir; mkdir -p "$dir"
  if [ ! -d "$dir/data/mysql" ]; then
    mariadb-install-db --no-defaults --datadir="$dir/data" --user=root --auth-root-authentication-method=normal >"$dir/install.log" 2>&1
  fi
  mariadbd --no-defaults --datadir="$dir/data" --user=root --bind-address=127.0.0.1 --port=3306 \
    --socket="$dir/mysql.sock" --pid-file="$dir/mariadb.pid" --lower-case-table-names=1 >"$dir/server.log" 2>&1 &
  for _ in $(seq 1 60); do
    mariadb-admin --no-defaults -S "$dir/mysql.sock" -uroot ping >/dev/null 2>&1 && break
    mariadb-admin --no-defaults -S "$dir/mysql.sock" -uroot "-p$GW_DB_PASSWORD" ping >/dev/null 2>&1 && break
    sleep 1
  done
  mariadb --no-defaults -S "$dir/mysql.sock" -uroot -e \
    "ALTER USER 'root'@'localhost' IDENTIFIED BY '$GW_DB_PASSWORD';
     CREATE USER IF NOT EXISTS 'root'@'127.0.0.1' IDENTIFIED BY '$GW_DB_PASSWORD';
     GRANT ALL ON *.* TO 'root'@'127.0.0.1' WITH GRANT OPTION; FLUSH PRIVILEGES;" 2>/dev/null || true
}
stop_mariadb() {
  [ -n "${MARIADB_DIR:-}" ] && [ -f "$MARIADB_DIR/mariadb.pid" ] && kill "$(cat "$MARIADB_DIR/mariadb.pid")" 2>/dev/null || true
}
