#!/bin/bash
# Starts Agnitio under Mono (in Xvfb where there is no display), with the update server's
# stand-in served on this machine and Mono's registry given the Run key that Windows has.
set -e
cd "$(dirname "$0")"
dotnet build src -c Release -nologo -v q
mkdir -p /etc/mono/registry/LocalMachine/software/microsoft/windows/currentversion/run
python3 -m http.server 8642 --bind 127.0.0.1 --directory stubs/updates > /dev/null 2>&1 &
trap 'kill $!' EXIT
out=src/bin/Release/net48
sed -i 's#<value>https://www.vendor.example/downloads/</value>#<value>http://127.0.0.1:8642/</value>#' $out/Agnitio.exe.config
display=()
[ -n "$DISPLAY" ] || display=(xvfb-run -a -s "-screen 0 1280x1024x24")
MONO_IOMAP=all "${display[@]}" mono $out/Agnitio.exe
