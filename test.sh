#!/usr/bin/env bash
# Builds the program and its tests, lays out tests/out as an install folder, and runs the tests
# there under Mono and Xvfb (the program takes its folder from the running executable's).
set -eo pipefail
cd "$(dirname "$0")"
dotnet build tests -v q -nologo -clp:ErrorsOnly
bash install.sh tests/out
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
cp "$packages"/xunit.runner.console/2.9.3/tools/net48/* tests/out/
cd tests/out
# Xvfb picks a free display itself and writes its number once it is ready.
rm -f xvfb.display
Xvfb -displayfd 1 -screen 0 1600x1000x24 -nolisten tcp > xvfb.display 2>/dev/null &
xvfb=$!
trap 'kill $xvfb; wait $xvfb' EXIT
for i in $(seq 100); do [ -s xvfb.display ] && break; sleep 0.1; done
status=0
# Web addresses go to a closed port on this machine, so the unreachable servers fail at once;
# fonts.conf gives the forms' font its stand-in, as the start command does; stubs/ftp.sh serves
# the program's uploads in tests/out/ftp.
DISPLAY=:$(cat xvfb.display) FONTCONFIG_FILE=$PWD/fonts.conf MONO_IOMAP=all http_proxy=http://127.0.0.1:9 bash ../../stubs/ftp.sh mono --debug xunit.console.exe CollectorDatabase.Tests.dll \
  -noappdomain -parallel none 2>&1 | grep -av '^  at \|7-Zip\|^$' | tee xunit.log || status=$?
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/echo "tests: $((\1-\3-\4)) passed, \3 failed, \4 skipped"/p' xunit.log | sh
exit $status
