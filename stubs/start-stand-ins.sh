#!/usr/bin/env bash
# Starts the stand-ins on this machine, over https on localhost with a certificate made here and
# trusted by Mono: the licensing service (port 8441, stubs/Licensing) and the usage-data service
# (port 8442, stubs/UsageData, on MariaDB) - and hosts the web service Service1 of src/ on
# http://localhost:8080/Service1.asmx. Each web root is served by fastcgi-mono-server4 behind nginx.
set -euo pipefail
root=$(cd "$(dirname "$0")/.." && pwd)
run=/tmp/codebase-stand-ins
# Stops what an earlier start left running.
[ -f $run/nginx.pid ] && pkill -F $run/nginx.pid || true
pkill -f "fastcgi-mono-server4.*codebase" || true
while pgrep -f "fastcgi-mono-server4.*codebase|nginx: master process nginx -p $run" >/dev/null; do sleep 0.2; done
rm -rf $run/logs; mkdir -p $run/logs
dotnet build -v q -nologo "$root/stubs/Licensing/Licensing.vbproj"
dotnet build -v q -nologo "$root/stubs/UsageData/UsageData.vbproj"
dotnet build -v q -nologo "$root/src/CodeBase.vbproj"

# A certificate for localhost, added to the system's and so to Mono's trusted store. Mono's store
# keeps the first certificate of a subject, so each new one gets a subject of its own.
if [ ! -f $run/cert.pem ]; then
  openssl req -x509 -newkey rsa:2048 -nodes -days 30 -subj "/CN=localhost/O=CodeBase stand-ins $(date +%s)" \
    -addext "subjectAltName=DNS:localhost,IP:127.0.0.1" -keyout $run/key.pem -out $run/cert.pem 2>/dev/null
  cp $run/cert.pem /usr/local/share/ca-certificates/codebase-stand-ins.crt
  update-ca-certificates >/dev/null 2>&1
fi

# The usage-data service's database.
mysqladmin ping >/dev/null 2>&1 || /etc/init.d/mariadb start >/dev/null
mysql < "$root/stubs/UsageData/usage-data.sql"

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
  site 8442 9442 "$root/stubs/UsageData/web" ssl
  site 8080 9080 "$root/src" ""
  echo "}"
} > $run/nginx.conf
nginx -p $run -c $run/nginx.conf
# Ready once each page answers; the first answer also compiles the page.
for page in https://localhost:8441/shaferws.asmx https://localhost:8442/Service1.asmx http://localhost:8080/Service1.asmx; do
  curl -sf -o /dev/null --retry 30 --retry-all-errors --retry-delay 1 "$page?wsdl"
done
echo "stand-ins started"
