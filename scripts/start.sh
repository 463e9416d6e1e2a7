#!/usr/bin/env bash
# Starts the site: installs what is missing, starts PostgreSQL (creating the database where it lacks the
# schema), builds, fetches the npm libraries, starts the FastCGI server and nginx, prints the page's address.
set -euo pipefail
cd "$(dirname "$0")/.."
root=$PWD
run=$root/.run
mkdir -p "$run"
export PGPASSWORD=cas

missing=()
for pair in mono:mono-devel fastcgi-mono-server4:mono-fastcgi-server4 nginx:nginx-light pg_ctlcluster:postgresql npm:npm curl:curl; do
    command -v "${pair%%:*}" >/dev/null || missing+=("${pair#*:}")
done
if [ ${#missing[@]} -gt 0 ]; then
    apt-get update && DEBIAN_FRONTEND=noninteractive apt-get install -y "${missing[@]}"
fi

[ -d /etc/postgresql/15/main ] || pg_createcluster 15 main
if ! pg_ctlcluster 15 main status >/dev/null; then
    pg_ctlcluster 15 main start
    head -1 /var/run/postgresql/15-main.pid > "$run/postgres.pid"
fi
until pg_isready -q -h 127.0.0.1; do sleep 1; done
su postgres -c "psql -tAc \"SELECT 1 FROM pg_roles WHERE rolname = 'cas'\"" | grep -q 1 \
    || su postgres -c "psql -qc \"CREATE ROLE cas LOGIN PASSWORD 'cas'\""
su postgres -c "psql -tAc \"SELECT 1 FROM pg_database WHERE datname = 'cas'\"" | grep -q 1 \
    || su postgres -c "createdb -O cas cas"
if [ -z "$(psql -h 127.0.0.1 -U cas -tAc "SELECT to_regclass('ins_submission')" cas)" ]; then
    psql -q -h 127.0.0.1 -U cas -v ON_ERROR_STOP=1 -f src/App_Data/schema.sql -f stubs/billing-batches.sql cas
fi

dotnet build src/App.vbproj -nologo -v quiet
[ -d src/node_modules ] || (cd src && npm ci --no-audit --no-fund)

if ! { [ -f "$run/fastcgi.pid" ] && kill -0 "$(cat "$run/fastcgi.pid")" 2>/dev/null; }; then
    nohup fastcgi-mono-server4 /applications=/:"$root/src" /socket=tcp:127.0.0.1:9000 > "$run/fastcgi.log" 2>&1 &
    echo $! > "$run/fastcgi.pid"
fi
if ! { [ -f "$run/nginx.pid" ] && kill -0 "$(cat "$run/nginx.pid")" 2>/dev/null; }; then
    cat > "$run/nginx.conf" <<CONF
pid $run/nginx.pid;
error_log $run/nginx.log;
events {}
http {
    access_log off;
    server {
        listen 127.0.0.1:8080;
        root $root/src;
        location ~ ^/(bin|obj|App_Data)/ { return 404; }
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
fi

url=http://127.0.0.1:8080/Insurance/BatchProcessing.aspx
for i in $(seq 120); do
    [ "$(curl -s -o /dev/null -w '%{http_code}' "$url")" = 200 ] && echo "$url" && exit 0
    sleep 1
done
echo "The site does not answer at $url" >&2
exit 1
