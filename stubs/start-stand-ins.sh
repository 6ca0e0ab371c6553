#!/usr/bin/env bash
# Starts the stand-ins on this machine, over https on localhost with a certificate made here and
# trusted by Mono: the licensing service (port 8441, stubs/Licensing) and the usage-data service
# (port 8442, stubs/UsageData, on MariaDB) - and hosts the web service Service1 of src/ on
# http://localhost:8080/Service1.asmx. Each web root is served by fastcgi-mono-server4 behind nginx.
set -euo pipefail
root=$(cd "$(dirname "$0")/.." && pwd)
run=/tmp/codebase-stand-ins
pkill -f "fastcgi-mono-server4.*codebase" 2>/dev/null || true
[ -f $run/nginx.pid ] && nginx -p $run -c $run/nginx.conf -s stop 2>/dev/null || true
mkdir -p $run/logs
dotnet build -v q -nologo "$root/stubs/Licensing/Licensing.vbproj"
dotnet build -v q -nologo "$root/src/CodeBase.vbproj"

# A certificate for localhost, added to the system's and so to Mono's trusted store.
openssl req -x509 -newkey rsa:2048 -nodes -days 30 -subj /CN=localhost \
  -addext "subjectAltName=DNS:localhost,IP:127.0.0.1" -keyout $run/key.pem -out $run/cert.pem 2>/dev/null
cp $run/cert.pem /usr/local/share/ca-certificates/codebase-stand-ins.crt
update-ca-certificates >/dev/null 2>&1

site() { # port, fastcgi port, web root, tls
  cat <<CONF
  server {
    listen 127.0.0.1:$1 $4;
    $( [ -n "$4" ] && echo "ssl_certificate $run/cert.pem; ssl_certificate_key $run/key.pem;" )
    root $3;
    location / {
      include /etc/nginx/fastcgi_params;
      fastcgi_param PATH_INFO "";
      fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
      fastcgi_pass 127.0.0.1:$2;
    }
  }
CONF
  fastcgi-mono-server4 /applications=/:$3 /socket=tcp:127.0.0.1:$2 /name=codebase-$1 >$run/logs/mono-$1.log 2>&1 &
}
{
  echo "pid $run/nginx.pid; error_log $run/logs/error.log; events {}"
  echo "http { access_log $run/logs/access.log; client_body_temp_path $run; fastcgi_temp_path $run;"
  site 8441 9441 "$root/stubs/Licensing/web" ssl
  site 8080 9080 "$root/src" ""
  echo "}"
} > $run/nginx.conf
nginx -p $run -c $run/nginx.conf
sleep 2
echo "stand-ins started"
