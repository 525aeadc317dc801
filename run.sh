#!/usr/bin/env bash
# bash run.sh test   builds everything and runs all tests on a virtual display.
# bash run.sh start  builds the program and starts it on the display in DISPLAY.
# Both install what is missing from Debian's packages, point Form1's five server names at this machine
# and start the SQL Server stand-in when nothing answers on 127.0.0.1:1433; the test stops what it started.
set -eu
cd "$(dirname "$0")"
packages="mono-devel libmono-system-windows-forms4.0-cil libmono-system-data4.0-cil libmono-system-xml-linq4.0-cil xvfb xauth fonts-thai-tlwg"
dpkg -s $packages >/dev/null 2>&1 || { apt-get update && DEBIAN_FRONTEND=noninteractive apt-get install -y $packages; }
names="sql-main.example sql-branch1.example sql-branch2.example sql-branch3.example sql-branch4.example"
grep -q "^127.0.0.1 $names$" /etc/hosts || echo "127.0.0.1 $names" >> /etc/hosts
if [ "${1:-}" = test ]; then project=tests/Tests.vbproj; else project=src/CSPackingCard.vbproj; fi
dotnet build -nologo -v q stubs/SqlServer/SqlServer.vbproj
dotnet build -nologo -v q "$project"
server=
if ! (exec 3<>/dev/tcp/127.0.0.1/1433) 2>/dev/null; then
  mono stubs/SqlServer/bin/Debug/net48/SqlServer.exe stubs/SqlServer/data &
  server=$!
  until (exec 3<>/dev/tcp/127.0.0.1/1433) 2>/dev/null; do kill -0 $server; sleep 0.2; done
fi
case "${1:-}" in
  test)
    nuget=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
    status=0
    xvfb-run -a mono "$nuget/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" tests/bin/Debug/net48/Tests.dll -parallel none || status=$?
    [ -z "$server" ] || kill $server
    exit $status ;;
  start)
    exec mono src/bin/Debug/net48/CSPackingCard.exe ;;
  *)
    echo "usage: bash run.sh test|start" >&2; exit 2 ;;
esac
