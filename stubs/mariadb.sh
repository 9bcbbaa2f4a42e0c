#!/usr/bin/env bash
# Stands in for the MySQL server this machine lacks: Debian's MariaDB, started as the current
# user on 127.0.0.1:22220 and set up for the "Desarrollo" profile of src/Con.vb (root with the
# password <DEV_PASSWORD>), then loaded with the schema script src/calnoria.sql.
# Usage: bash stubs/mariadb.sh [DATA_FOLDER]   (installs nothing; CALNORIA_SQL overrides the script)
set -euo pipefail
sql=${CALNORIA_SQL:-$(dirname "$0")/../src/calnoria.sql}
tcp=(--no-defaults --protocol=tcp -h 127.0.0.1 -P 22220)
up() { mariadb-admin "${tcp[@]}" --skip-ssl ping >/dev/null 2>&1; }
if ! up; then
    data=$(realpath "${1:-$(mktemp -d)}")
    mkdir -p "$data"
    if [ -z "$(ls -A "$data")" ]; then
        mariadb-install-db --no-defaults --user="$(id -un)" --datadir="$data" >"$data/install.log"
        fresh=1
    fi
    mariadbd --no-defaults --user="$(id -un)" --datadir="$data" --socket="$data/mariadb.sock" \
        --pid-file="$data/mariadb.pid" --log-error="$data/mariadb.err" \
        --bind-address=127.0.0.1 --port=22220 --skip-name-resolve </dev/null >/dev/null 2>&1 &
    for _ in $(seq 60); do up && break; sleep 1; done
    up || { cat "$data/mariadb.err"; exit 1; }
    if [ -n "${fresh:-}" ]; then
        mariadb --no-defaults --socket="$data/mariadb.sock" -u "$(id -un)" <<'SQL'
ALTER USER root@localhost IDENTIFIED BY '<DEV_PASSWORD>';
CREATE USER root@'127.0.0.1' IDENTIFIED BY '<DEV_PASSWORD>';
GRANT ALL PRIVILEGES ON *.* TO root@'127.0.0.1' WITH GRANT OPTION;
SQL
    fi
    echo "MariaDB on 127.0.0.1:22220, data folder $data, pid file $data/mariadb.pid"
    echo "Stop it with: kill \$(cat $data/mariadb.pid)"
fi
mariadb "${tcp[@]}" -u root --password='<DEV_PASSWORD>' <"$sql"
echo "Loaded $sql"
