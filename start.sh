#!/usr/bin/env bash
# Starts the program on this machine (as root): builds it, starts PostgreSQL with the seeded
# database, the mail server (Debian's aiosmtpd on 127.0.0.1:2525, mail lands in mailbox/new/)
# and the e-mail page (fastcgi-mono-server4 behind nginx) at http://127.0.0.1:8080/_Default.aspx
set -euo pipefail
root=$(cd "$(dirname "$0")" && pwd)
run=$root/.run
mkdir -p "$run"
stop() { if [ -f "$run/$1.pid" ]; then kill "$(cat "$run/$1.pid")" 2>/dev/null || true; rm -f "$run/$1.pid"; fi; }
stop nginx; stop fastcgi; stop smtp

dotnet build "$root/All.slnx" -nologo -v q

# Database: role and database adventureworks, then the table and its rows from the SQL file.
read -r pgversion pgcluster _ < <(pg_lsclusters -h)
pg_ctlcluster "$pgversion" "$pgcluster" start 2>/dev/null || true
runuser -u postgres -- psql -q -v ON_ERROR_STOP=1 <<'SQL'
SELECT 'CREATE ROLE adventureworks LOGIN PASSWORD ''adventureworks''' WHERE NOT EXISTS (SELECT FROM pg_roles WHERE rolname = 'adventureworks')\gexec
SELECT 'CREATE DATABASE adventureworks OWNER adventureworks' WHERE NOT EXISTS (SELECT FROM pg_database WHERE datname = 'adventureworks')\gexec
SQL
PGPASSWORD=adventureworks psql -q -v ON_ERROR_STOP=1 -h 127.0.0.1 -U adventureworks -d adventureworks \
  -f "$root/ClassLibrary1/src/AdventureWorks.sql" 2>&1 | grep -v NOTICE || true

# Mail server.
mkdir -p "$root/mailbox/cur" "$root/mailbox/new" "$root/mailbox/tmp"
nohup /usr/bin/python3 -m aiosmtpd -n -l 127.0.0.1:2525 -c aiosmtpd.handlers.Mailbox "$root/mailbox" >"$run/smtp.log" 2>&1 &
echo $! >"$run/smtp.pid"

# Web page.
nohup fastcgi-mono-server4 /applications=/:"$root/EmailCSharp/src/" /socket=tcp:127.0.0.1:9000 >"$run/fastcgi.log" 2>&1 &
echo $! >"$run/fastcgi.pid"
cat >"$run/nginx.conf" <<CONF
worker_processes 1;
pid $run/nginx.pid;
error_log $run/nginx-error.log;
events {}
http {
  access_log off;
  server {
    listen 127.0.0.1:8080;
    root $root/EmailCSharp/src;
    location / {
      fastcgi_pass 127.0.0.1:9000;
      include /etc/nginx/fastcgi_params;
      fastcgi_param PATH_INFO "";
      fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
    }
  }
}
CONF
nginx -c "$run/nginx.conf"

for _ in $(seq 1 120); do
  if curl -sf -o /dev/null http://127.0.0.1:8080/_Default.aspx; then
    echo "The page is at http://127.0.0.1:8080/_Default.aspx; received mail lands in $root/mailbox/new/"
    exit 0
  fi
  sleep 1
done
echo "The page did not answer; see $run/fastcgi.log" >&2
exit 1
