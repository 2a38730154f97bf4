# Sourced by test.sh and start.sh: the run-time environment of the program under Mono.
# Firebird embedded: the provider loads "fbembed"; Debian's client library serves under that name.
ROOT="$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)"
RUN="$ROOT/run"
mkdir -p "$RUN/lib" "$RUN/fbtmp"
# A lock folder of its own for each run: a killed run can leave locks that stall the next one.
FBLOCK="$(mktemp -d "$RUN/fblock.XXXXXX")"
FBCLIENT="$(dpkg -L libfbclient2 2>/dev/null | grep 'libfbclient\.so\.2$' | head -1)"
[ -n "$FBCLIENT" ] && ln -sf "$FBCLIENT" "$RUN/lib/libfbembed.so"
export LD_LIBRARY_PATH="$RUN/lib${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}"
export FIREBIRD_LOCK="$FBLOCK"
export FIREBIRD_TMP="$RUN/fbtmp"
export MONO_IOMAP=all
