#!/usr/bin/env bash
# Builds the page, lays out the site in web/ (with the script libraries of package.json), starts PostgreSQL with the schema and the README's
# example, fastcgi-mono-server4 and nginx on 127.0.0.1:8080, and prints the sign-in address that
# opens the page for the example patient. Run again to restart the web host.
set -euo pipefail
cd "$(dirname "$0")/.."
root=$(pwd)
run=$root/.run
mkdir -p "$run" web/bin web/App_Data

dotnet build -c Release -nologo -v:q src/App.vbproj
dotnet build -c Release -nologo -v:q stubs/SignIn/SignIn.vbproj
cp src/bin/Release/*.dll stubs/SignIn/bin/Release/SignIn.dll web/bin/
cp stubs/SignIn/SignIn.ashx web/
[ -d node_modules/jquery-datetimepicker ] || npm ci --no-audit --no-fund
mkdir -p web/Scripts web/CSS
cp node_modules/jquery/dist/jquery.min.js node_modules/jquery-datetimepicker/build/jquery.datetimepicker.full.min.js web/Scripts/
cp node_modules/jquery-datetimepicker/build/jquery.datetimepicker.min.css web/CSS/jquery.datetimepicker.css

pg_ctlcluster 15 main status >/dev/null 2>&1 || pg_ctlcluster 15 main start
psql_() { runuser -u postgres -- psql -v ON_ERROR_STOP=1 -q "$@"; }
psql_ -tc "SELECT 1 FROM pg_roles WHERE rolname = 'caredesk'" | grep -q 1 || psql_ -c "CREATE ROLE caredesk LOGIN PASSWORD 'caredesk'"
psql_ -tc "SELECT 1 FROM pg_database WHERE datname = 'caredesk'" | grep -q 1 || psql_ -c "CREATE DATABASE caredesk OWNER caredesk"
PGPASSWORD=caredesk psql -v ON_ERROR_STOP=1 -q -h 127.0.0.1 -U caredesk caredesk -f db/schema.sql -f db/example.sql

for p in fastcgi nginx; do
  [ -f "$run/$p.pid" ] && kill "$(cat "$run/$p.pid")" 2>/dev/null || true
done
sleep 1
nohup fastcgi-mono-server4 /applications=/:"$root/web" /socket=tcp:127.0.0.1:9000 > "$run/fastcgi.log" 2>&1 &
echo $! > "$run/fastcgi.pid"
sed "s|@RUN@|$run|g" scripts/nginx.conf > "$run/nginx.conf"
nginx -c "$run/nginx.conf"

for i in $(seq 1 60); do
  curl -sf -o /dev/null http://127.0.0.1:8080/SignIn.ashx && break
  sleep 1
done
visit=$(date +%d/%m/%Y)
echo "Sign in and open the example patient's assessment:"
echo "http://127.0.0.1:8080/SignIn.ashx?UserCode=U01&username=Maria%20Lopez&hocode=H01&ReturnUrl=%2FCareDesk%2FERNursesAssessment.aspx%3FPt_No%3DP1001%26VisitDate%3D${visit//\//%252F}%26VisitNo%3D1%26DoCode%3DD01"
