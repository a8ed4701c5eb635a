#!/usr/bin/env bash
# Builds the site and serves src/ at http://127.0.0.1:${PORT:-8080}/: nginx in front, Mono's FastCGI server behind it.
set -e
cd "$(dirname "$0")"
dotnet build src -nologo -v q
port=${PORT:-8080}
fcgi=$((port + 1))
dir=$(mktemp -d)
fastcgi-mono-server4 /applications=/:"$PWD/src" /socket=tcp:127.0.0.1:$fcgi &
trap 'kill $!; rm -rf "$dir"' EXIT
cat > "$dir/nginx.conf" <<CONF
pid $dir/nginx.pid;
error_log stderr;
events {}
http {
  access_log off;
  server {
    listen 127.0.0.1:$port;
    root $PWD/src;
    location / {
      include /etc/nginx/fastcgi.conf;
      fastcgi_param PATH_INFO "";
      fastcgi_pass 127.0.0.1:$fcgi;
    }
  }
}
CONF
nginx -p "$dir" -c "$dir/nginx.conf" -g 'daemon off;'
