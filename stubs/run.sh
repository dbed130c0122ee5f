#!/bin/bash
# Stand-in for the network and desktop the program expects: runs COMMAND... in a network namespace
# whose hosts file points keno.de, www.keno.de, www.lotto-bayern.de, updates.example and
# www.google.de at 127.0.0.1, where server.py answers (https with a self-signed certificate that the
# temporary HOME's Mono store trusts), under Xvfb with German culture. Exits with COMMAND's code.
# Usage: stubs/run.sh COMMAND...   (as root; from any folder)
here=$(cd "$(dirname "$0")" && pwd)
ns=kc4-$$
tmp=$(mktemp -d)
cleanup() {
    [ -n "$srv" ] && kill "$srv" 2>/dev/null && wait "$srv" 2>/dev/null
    ip netns del "$ns" 2>/dev/null
    rm -rf "/etc/netns/$ns" "$tmp"
}
trap cleanup EXIT
locale -a | grep -qi '^de_DE\.utf-\?8$' || localedef -i de_DE -f UTF-8 de_DE.UTF-8
ip netns add "$ns" && ip netns exec "$ns" ip link set lo up || exit 1
mkdir -p "/etc/netns/$ns"
echo "127.0.0.1 localhost keno.de www.keno.de www.lotto-bayern.de updates.example www.google.de" > "/etc/netns/$ns/hosts"
export HOME=$tmp/home
mkdir -p "$HOME"
openssl req -x509 -newkey rsa:2048 -nodes -days 30 -subj /CN=www.lotto-bayern.de \
    -addext subjectAltName=DNS:www.lotto-bayern.de -keyout "$tmp/key.pem" -out "$tmp/cert.pem" 2>/dev/null &&
    cert-sync --quiet --user "$tmp/cert.pem" >/dev/null || exit 1
ip netns exec "$ns" /usr/bin/python3 "$here/server.py" "$tmp/cert.pem" "$tmp/key.pem" "$tmp/ready" &
srv=$!
until [ -e "$tmp/ready" ]; do kill -0 "$srv" 2>/dev/null || exit 1; sleep 0.1; done
# The program's user folder (CommonApplicationData is /usr/share under Mono) is a temporary one too,
# mounted in the namespace's own mount table, so the machine's /usr/share is left alone.
mkdir -p /usr/share/CYRELIN "$tmp/CYRELIN"
ip netns exec "$ns" sh -c 'mount --bind "$0" /usr/share/CYRELIN && exec "$@"' "$tmp/CYRELIN" \
    env LANG=de_DE.UTF-8 MONO_IOMAP=all MONO_HELP_VIEWER=xchm PATH="$here:$PATH" \
    xvfb-run -a -e "$tmp/xvfb.log" -s "-screen 0 1280x1024x24 -noreset" sh -c '
        # COMMAND starts only once the X server answers a client (Mono keeps a failed first
        # connection for the whole process): up to 30 s, else its messages and a failure.
        # -noreset: the server does not reset when that client leaves, just as COMMAND connects.
        for i in $(seq 300); do xdpyinfo >/dev/null 2>&1 && exec "$@"; sleep 0.1; done
        echo "run.sh: the X server did not answer within 30 s; its messages:" >&2
        cat "$0" >&2; exit 1' "$tmp/xvfb.log" "$@"
