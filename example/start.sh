#!/bin/bash
# Builds the control and the Authentication stand-in, then serves example/ through nginx and
# fastcgi-mono-server4. Usage: bash example/start.sh [POLICY.xml]  (stubs/policy.xml by default)
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
root=$(dirname "$here")
policy=$(realpath "${1:-$root/stubs/policy.xml}")
dotnet build "$root/stubs/AuthenticationStub.vbproj" -nologo -v q
mkdir -p "$here/bin"
cp "$root/src/bin/Debug/net48/App.dll" "$here/bin/"
run=$(mktemp -d)
pids=()
trap 'kill "${pids[@]}" 2>/dev/null; wait; rm -rf "$run"' EXIT
trap 'exit 0' INT TERM
mono "$root/stubs/bin/Debug/net48/AuthenticationStub.exe" "$policy" & pids+=($!)
fastcgi-mono-server4 /applications=/:"$here" /socket=tcp:127.0.0.1:9000 & pids+=($!)
nginx -p "$here/" -c nginx.conf -g "pid $run/nginx.pid;" & pids+=($!)
echo "Open http://localhost:8080/Default.aspx"
wait
