#!/bin/bash
# bash run.sh       installs what is missing, builds, writes the settings and starts ZendeLio.exe.
# bash run.sh test  installs what is missing, builds and runs the tests; ends with "N passed, N failed".
set -e
cd "$(dirname "$0")"
top=$PWD
pkgs="mono-runtime mono-devel libmono-system-windows-forms4.0-cil libmono-system-xml-linq4.0-cil libgdiplus xvfb"
if ! dpkg -s $pkgs >/dev/null 2>&1; then
    apt-get update && DEBIAN_FRONTEND=noninteractive apt-get install -y -q $pkgs
fi
out=$top/src/bin/Debug/net48
dotnet build src -nologo -v q
gcc -shared -fPIC -o "$out/libshell32.so" stubs/shell32.c
export LD_LIBRARY_PATH=$out${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}
export PATH=$top/stubs:$PATH

# The settings an installer leaves under HKLM\Software\Dorrovex\TransRoster, in Mono's file registry.
export MONO_REGISTRY_PATH=$out/registry
mkdir -p "$MONO_REGISTRY_PATH/LocalMachine/software/dorrovex/transroster"
cat > "$MONO_REGISTRY_PATH/LocalMachine/software/dorrovex/transroster/values.xml" <<XML
<values>
  <value name="Version" type="string">1.0</value>
  <value name="Logo" type="string">logo.bmp</value>
  <value name="Website" type="string">file://$top/stubs/site</value>
</values>
XML

if [ -z "$DISPLAY" ]; then
    n=90
    while [ -e /tmp/.X$n-lock ]; do n=$((n + 1)); done
    Xvfb :$n -screen 0 1024x768x24 >/dev/null 2>&1 &
    trap "kill $!" EXIT
    export DISPLAY=:$n
    sleep 1
fi

if [ "$1" != test ]; then
    cd "$out"
    mono ZendeLio.exe
    exit
fi
dotnet build tests -nologo -v q
cd tests/bin/Debug/net48
runner=${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
timeout 900 mono "$runner" ZendeLio.Tests.exe -noshadow | tee "$out/tests.log"
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$out/tests.log" |
    awk '{ t += $1; e += $2; f += $3; s += $4 } END { print t - f - s " passed, " f + e " failed, " s + 0 " skipped"; exit (f + e > 0 || t == 0) }'
