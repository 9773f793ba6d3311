#!/usr/bin/env bash
# Stand-in for the module's serial line, not part of the program. "start" builds the module
# stand-in (module/) and the pty shim (ptyshim.c, preloaded into mono by the start command), then
# socat joins the stand-in to a pseudo-terminal linked as /dev/ttyUSB0, which OBRAVEL's port list
# shows. What the stand-in would send goes to stubs/bin/module.log. "stop" ends them.
set -e
here=$(cd "$(dirname "$0")" && pwd)
out=$here/bin
port=/dev/ttyUSB0

stop() {
  for p in holder socat; do
    [ -f "$out/$p.pid" ] && kill "$(cat "$out/$p.pid")" 2>/dev/null || true
    rm -f "$out/$p.pid"
  done
}

case "$1" in
start)
  stop
  mkdir -p "$out"
  gcc -shared -fPIC -o "$out/ptyshim.so" "$here/ptyshim.c" -ldl
  dotnet build "$here/module" -o "$out/module" -nologo -v q
  setsid socat pty,raw,echo=0,link=$port EXEC:"mono $out/module/ModuleStub.exe" 2>>"$out/module.log" &
  echo $! > "$out/socat.pid"
  for i in $(seq 50); do [ -e $port ] && break; sleep 0.1; done
  # Holds the line open, so that closing the port in OBRAVEL does not end socat.
  sleep infinity < $port &
  echo $! > "$out/holder.pid"
  ;;
stop)
  stop
  ;;
*)
  echo "usage: bash stubs/module.sh start|stop" >&2
  exit 2
  ;;
esac
