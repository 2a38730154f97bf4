#!/bin/bash
# Starts JalraTra under Mono; under Xvfb where no display is set.
source "$(dirname "$0")/env.sh"
# Mono takes the culture from LANG; a bare C locale gives the invariant culture (currency shown as "¤").
case "${LANG:-C}" in C|C.*|POSIX) export LANG=en_US.UTF-8;; esac
EXE="$ROOT/AlneLio.RealEstate.JalraTra/bin/Release/JalraTra.exe"
if [ -z "$DISPLAY" ]; then
  exec xvfb-run -a -s "-screen 0 1280x1024x24" mono "$EXE" "$@"
else
  exec mono "$EXE" "$@"
fi
