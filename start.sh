#!/bin/bash
# Builds and starts the visit search: PostgreSQL (127.0.0.1:5433, schema loaded),
# fastcgi-mono-server4 (127.0.0.1:9000) and nginx (http://127.0.0.1:8080/OP/OPVisitEntrySearch.aspx).
set -e
cd "$(dirname "$0")"
ROOT=$PWD RUN=$PWD/.run
mkdir -p "$RUN/nginx"
dotnet build src/App.vbproj -nologo -v q

# PostgreSQL, as the postgres user, its data in PGDATA
PGDATA=${PGDATA:-/var/lib/postgresql/opvisit-search}
if [ ! -d "$PGDATA" ]; then
    install -d -o postgres "$PGDATA"
    su postgres -s /bin/sh -c "initdb -D '$PGDATA' -A trust -U postgres" > "$RUN/initdb.log"
fi
su postgres -s /bin/sh -c "pg_ctl -D '$PGDATA' status" > /dev/null ||
    su postgres -s /bin/sh -c "pg_ctl -D '$PGDATA' -w -l '$PGDATA/server.log' -o '-h 127.0.0.1 -p 5433 -k /tmp' start" > /dev/null
psql -h 127.0.0.1 -p 5433 -U postgres -tAc "SELECT 1 FROM pg_database WHERE datname = 'hospital'" | grep -q 1 ||
    psql -h 127.0.0.1 -p 5433 -U postgres -qc "CREATE DATABASE hospital"
psql -h 127.0.0.1 -p 5433 -U postgres -d hospital -q -v ON_ERROR_STOP=1 -f src/App_Data/Schema.sql

# the site: fastcgi-mono-server4 behind nginx
[ -f "$RUN/fastcgi.pid" ] && kill "$(cat "$RUN/fastcgi.pid")" 2> /dev/null && sleep 1
nohup fastcgi-mono-server4 /applications=/:"$ROOT/src/" /socket=tcp:127.0.0.1:9000 > "$RUN/fastcgi.log" 2>&1 &
echo $! > "$RUN/fastcgi.pid"
cat > "$RUN/nginx.conf" <<CONF
pid $RUN/nginx.pid;
error_log $RUN/nginx-error.log;
events {}
http {
    access_log $RUN/nginx-access.log;
    client_body_temp_path $RUN/nginx;
    fastcgi_temp_path $RUN/nginx;
    proxy_temp_path $RUN/nginx;
    uwsgi_temp_path $RUN/nginx;
    scgi_temp_path $RUN/nginx;
    include /etc/nginx/mime.types;
    server {
        listen 127.0.0.1:8080;
        root $ROOT/src;
        location /javascript/ { alias /usr/share/javascript/; }
        location ~* ^/img/(.+)\$ { alias $ROOT/src/Img/\$1; }
        location / {
            fastcgi_pass 127.0.0.1:9000;
            include /etc/nginx/fastcgi_params;
            fastcgi_param PATH_INFO "";
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
        }
    }
}
CONF
[ -f "$RUN/nginx.pid" ] && kill "$(cat "$RUN/nginx.pid")" 2> /dev/null && sleep 1
nginx -c "$RUN/nginx.conf"
for i in $(seq 60); do
    curl -sf -o /dev/null http://127.0.0.1:8080/Login.aspx && break
    sleep 1
done
echo "Started: http://127.0.0.1:8080/OP/OPVisitEntrySearch.aspx"
