#!/usr/bin/env bash
# Builds the solution and runs all tests under Mono, with a throw-away PostgreSQL on 127.0.0.1
# and a private Xvfb. Installs what a new machine lacks. Prints "N passed, N failed".
set -u
cd "$(dirname "$0")/.."
ROOT=$(pwd)

need=()
command -v mono >/dev/null || need+=(mono-complete)
command -v Xvfb >/dev/null || need+=(xvfb)
[ -x /usr/lib/postgresql/15/bin/initdb ] || need+=(postgresql)
ldconfig -p | grep -q libsqlite3.so.0 || need+=(libsqlite3-0)
if [ ${#need[@]} -gt 0 ]; then
  SUDO=""; [ "$(id -u)" = 0 ] || SUDO=sudo
  $SUDO apt-get update -qq && DEBIAN_FRONTEND=noninteractive $SUDO apt-get install -y -qq "${need[@]}" >/dev/null
fi

dotnet build "$ROOT/Project.sln" -c Debug 2>&1 | grep -E "error|Build succeeded|Time Elapsed" | sort -u
[ ${PIPESTATUS[0]} -eq 0 ] || { echo "0 passed, 1 failed (build)"; exit 1; }

T=$(mktemp -d /tmp/projtest.XXXXXX)
export PGPORT=${PGPORT:-54329}
PGBIN=/usr/lib/postgresql/15/bin
RUNAS=""; [ "$(id -u)" = 0 ] && { chown -R postgres "$T"; RUNAS="su postgres -s /bin/bash -c"; }
pgrun() { if [ -n "$RUNAS" ]; then $RUNAS "$*"; else bash -c "$*"; fi; }
pgrun "$PGBIN/initdb -D $T/pg -U postgres --auth=trust" >/dev/null
pgrun "$PGBIN/pg_ctl -D $T/pg -o '-p $PGPORT -k $T -c listen_addresses=127.0.0.1' -l $T/pg.log -w start" >/dev/null
export TEST_PG="Host=127.0.0.1;Port=$PGPORT;Username=postgres;Database=postgres"

DISP=:$((90 + RANDOM % 9))
Xvfb $DISP -screen 0 1280x1024x24 -nolisten tcp >/dev/null 2>&1 &
XPID=$!
export DISPLAY=$DISP MONO_IOMAP=all

PKG=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
OUT="$ROOT/tests/Project.Tests/bin/Debug/net48"
mono "$PKG/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" "$OUT/Project.Tests.dll" -noshadow -xml "$T/results.xml"
rc=$?

kill $XPID 2>/dev/null
pgrun "$PGBIN/pg_ctl -D $T/pg -m fast stop" >/dev/null
python3 -c "import xml.etree.ElementTree as E,sys; a=E.parse(sys.argv[1]).getroot().find('assembly'); print(f\"{a.get('passed')} passed, {a.get('failed')} failed\")" "$T/results.xml" || { echo "0 passed, 1 failed"; rc=1; }
rm -rf "$T"
exit $rc
