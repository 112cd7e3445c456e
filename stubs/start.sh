#!/usr/bin/env bash
# Starts Pegasus on this machine with its stand-ins: the virtual serial cable (a socat pty pair,
# one end linked as COM<n> in the program's folder, plus the ioctl library that lets Mono open it),
# the control unit stand-in on the other end, then the program under Mono (under xvfb-run when
# there is no display). Arguments go to the control unit stand-in (e.g. --no-injector-type,
# --bootloader). Commands for the stand-in (mute, unmute, restart, temp N): append a line to
# src/bin/Debug/net48/ecu-commands.txt.
set -euo pipefail
root=$(cd "$(dirname "$0")/.." && pwd)
out=$root/src/bin/Debug/net48
port=${PEGASUS_PORT:-5}
dotnet build "$root/Pegasus.slnx" -nologo -v q >/dev/null
gcc -shared -fPIC -O2 -o "$out/libptyioctl.so" "$root/stubs/cable/ptyioctl.c" -ldl
cd "$out"
rm -f "COM$port" ecu-port
socat pty,raw,echo=0,link="$out/COM$port" pty,raw,echo=0,link="$out/ecu-port" &
pids=$!
while [ ! -e ecu-port ] || [ ! -e "COM$port" ]; do sleep 0.1; done
: > ecu-commands.txt
tail -n0 -F ecu-commands.txt 2>/dev/null | mono "$root/stubs/ecu/bin/Debug/net48/EcuStandIn.exe" --port "$out/ecu-port" "$@" &
pids="$pids $!"
# The mail server stand-in: maps smtp.mail.example to this machine, stores mail in stubs/smtp/mail/.
smtp_pid=$(bash "$root/stubs/smtp/start-smtp.sh")
# File > Stampa previews on an installed printer: the PDF printer for CUPS, where it is installed.
if command -v cupsd >/dev/null; then bash "$root/.ci/pdf-printer"; fi
pids="$pids $smtp_pid"
trap 'kill $pids 2>/dev/null' EXIT
# The program looks for the unit on the port that last answered, kept in its registry (Mono keeps
# it under ~/.mono/registry): point it at the virtual port.
reg=$HOME/.mono/registry/CurrentUser/software/ixvira/pegasus
mkdir -p "$reg"
[ -f "$reg/values.xml" ] || printf '<values>\n</values>\n' > "$reg/values.xml"
awk -v p="$port" '/<value name="Porta"/ {skip = 1}
  skip { if (/<\/value>/) skip = 0; next }
  /<\/values>/ { print "<value name=\"Porta\" type=\"string\">" p "</value>" }
  { print }' "$reg/values.xml" > "$reg/values.xml.new" && mv "$reg/values.xml.new" "$reg/values.xml"
# fontconfig draws the LCD boxes' font "LcdD", which Debian lacks, with fonts-dseg's DSEG7 Classic.
run=(env MONO_IOMAP=all LD_PRELOAD="$out/libptyioctl.so" FONTCONFIG_FILE="$root/stubs/fonts.conf" mono Pegasus.exe)
if [ -z "${DISPLAY:-}" ]; then run=(xvfb-run -a "${run[@]}"); fi
"${run[@]}"
