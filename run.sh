#!/usr/bin/env bash
# Builds the page, assembles the site in site/, loads the sample database and serves the page on 127.0.0.1:
#   bash run.sh start   serves it until Ctrl+C
#   bash run.sh test    serves it, runs the tests, stops, and ends with "N passed, N failed"
set -euo pipefail
cd "$(dirname "$0")"
PORT=${PORT:-8080}
SITE=$PWD/site
STARTED_PG=

build() {
  dotnet build src/App.vbproj -nologo -v q
  dotnet build stubs/SignIn/SignIn.vbproj -nologo -v q
  [ -d node_modules ] || npm ci --no-audit --no-fund
  rm -rf site
  mkdir -p site/bin site/EMR site/Scripts site/jquery_latest site/jqueryui/js site/jqueryui/css/cupertino
  cp src/bin/Debug/net48/*.dll stubs/SignIn/bin/Debug/net48/SignIn.dll site/bin/
  cp src/web.config site/
  cp src/OBBookingDetails.aspx site/EMR/
  cp src/Scripts/OBBookingDetails.js site/Scripts/
  cp node_modules/jquery/dist/jquery.js site/jquery_latest/
  cp node_modules/jquery-ui-dist/jquery-ui.min.js site/jqueryui/js/jquery-ui-1.10.0.custom.min.js
  cp node_modules/jquery-ui-themes/themes/cupertino/jquery-ui.min.css site/jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css
  cp -r node_modules/jquery-ui-themes/themes/cupertino/images site/jqueryui/css/cupertino/
  echo '<precompiledApp version="2" updatable="false"/>' > site/PrecompiledApp.config
  echo '<preserve resultType="3" virtualPath="/EMR/OBBookingDetails.aspx" hash="0" filehash="0" flags="110000" assembly="App" type="ASP.emr_obbookingdetails_aspx"></preserve>' \
    > site/bin/OBBookingDetails.aspx.compiled
}

database() {
  local cluster
  cluster=$(pg_lsclusters -h | awk 'NR == 1 { print $1 }')
  if pg_ctlcluster "$cluster" main start > /dev/null 2>&1; then STARTED_PG=$cluster; fi
  su postgres -c "psql -q -v ON_ERROR_STOP=1" <<'SQL'
DROP DATABASE IF EXISTS emr;
DO $$ BEGIN IF NOT EXISTS (SELECT FROM pg_roles WHERE rolname = 'emr') THEN CREATE ROLE emr LOGIN PASSWORD 'emr'; END IF; END $$;
CREATE DATABASE emr OWNER emr;
SQL
  PGPASSWORD=emr psql -q -h 127.0.0.1 -U emr -d emr -v ON_ERROR_STOP=1 -f src/Database/schema.sql -f src/Database/sample.sql > /dev/null
}

serve() {
  cat > site/nginx.conf <<CONF
daemon off;
pid $SITE/nginx.pid;
error_log $SITE/nginx-error.log;
events {}
http {
  access_log off;
  server {
    listen 127.0.0.1:$PORT;
    root $SITE;
    location / {
      include /etc/nginx/fastcgi_params;
      fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
      fastcgi_param PATH_INFO "";
      fastcgi_pass 127.0.0.1:9001;
    }
  }
}
CONF
  fastcgi-mono-server4 /applications=/:"$SITE" /socket=tcp:127.0.0.1:9001 > site/fastcgi.log 2>&1 &
  FASTCGI=$!
  nginx -c "$SITE/nginx.conf" &
  NGINX=$!
  trap 'kill $FASTCGI $NGINX 2>/dev/null || true; [ -z "$STARTED_PG" ] || pg_ctlcluster "$STARTED_PG" main stop' EXIT
  for _ in $(seq 60); do
    curl -s -o /dev/null "http://127.0.0.1:$PORT/SignIn.ashx" && return
    sleep 1
  done
  echo "the site did not start: see site/fastcgi.log" >&2
  exit 1
}

build
database
serve
URL="http://127.0.0.1:$PORT/EMR/OBBookingDetails.aspx?PT_No=P1006&VisitNo=V1006&DoCode=D001&VisitDate=15/12/2026"
case "${1:-start}" in
  start)
    echo "Open $URL"
    wait
    ;;
  test)
    status=0
    BASE_URL="http://127.0.0.1:$PORT" dotnet test tests/PageTests/PageTests.vbproj -nologo | tee site/test.log || status=$?
    sed -n 's/.*Failed: *\([0-9]*\), Passed: *\([0-9]*\),.*/\2 passed, \1 failed/p' site/test.log | tail -1
    exit $status
    ;;
esac
