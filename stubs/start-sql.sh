#!/bin/bash
# Stand-in for SQL Server: starts Debian's PostgreSQL cluster if it is down and creates the login
# that the tool's ODBC check uses, a role with a password and a database of the same name, if it
# is missing. Run as root. Usage: stubs/start-sql.sh [user] [password]
set -e
name=${1:-vaultcheck}
password=${2:-vaultcheck}
read -r version cluster status < <(pg_lsclusters -h | awk '{print $1, $2, $4; exit}')
[ "$status" = online ] || pg_ctlcluster "$version" "$cluster" start
cd /
runuser -u postgres -- psql -q -v ON_ERROR_STOP=1 -v name="$name" -v password="$password" <<'SQL'
SELECT format('CREATE ROLE %I LOGIN PASSWORD %L', :'name', :'password')
 WHERE NOT EXISTS (SELECT FROM pg_roles WHERE rolname = :'name') \gexec
SELECT format('CREATE DATABASE %I OWNER %I', :'name', :'name')
 WHERE NOT EXISTS (SELECT FROM pg_database WHERE datname = :'name') \gexec
SQL
