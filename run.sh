#!/usr/bin/env bash
# Builds every part, starts the back end (fastcgi-mono-server4 behind nginx on http://localhost/)
# and then, by its first argument:
#   test                  runs the tests under xvfb-run
#   start                 runs the My EOQ program on the user's display
#   example DEMAND HC OC  runs the localhost1 library's example
# It stops the back end when that is done.
set -euo pipefail
cd "$(dirname "$0")"
root=$PWD

missing=()
for package in mono-devel xvfb mono-fastcgi-server4 nginx-light curl; do
    dpkg -s "$package" >/dev/null 2>&1 || missing+=("$package")
done
if [ ${#missing[@]} -gt 0 ]; then
    apt-get update
    DEBIAN_FRONTEND=noninteractive apt-get install -y "${missing[@]}"
fi

for project in */src/*.vbproj stubs/*/*.vbproj 003_*/example/*.vbproj; do
    dotnet build "$project"
done

pids=()
trap 'kill "${pids[@]}" 2>/dev/null || true' EXIT
fastcgi-mono-server4 /applications=/TurkeyConnect:"$root"/002_TurkeyConnect/src,/MyWebServices:"$root"/stubs/MyWebServices /socket=tcp:127.0.0.1:9000 >/tmp/backend-fastcgi.log 2>&1 &
pids+=($!)
nginx -c "$root"/nginx.conf &
pids+=($!)
for url in TurkeyConnect/ConnectToHunts.asmx MyWebServices/MyWebServices.asmx; do
    for try in $(seq 60); do
        curl -sf "http://localhost/$url?WSDL" >/dev/null && break
        [ "$try" -lt 60 ] || { echo "The back end did not answer at http://localhost/$url" >&2; exit 1; }
        sleep 1
    done
done

case "${1:-}" in
    test) xvfb-run -a dotnet test tests ;;
    start) mono 001_Ch9MyWebServices/src/bin/Debug/net48/Ch9MyWebServices.exe ;;
    example) shift; mono 003_Ch9MyWebServiceslocalhost1/example/bin/Debug/net48/Example.exe "$@" ;;
    *) echo "usage: $0 test | start | example DEMAND HC OC" >&2; exit 2 ;;
esac
