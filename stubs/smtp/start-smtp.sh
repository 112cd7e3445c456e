#!/usr/bin/env bash
# Starts the mail server stand-in (SmtpStandIn.exe, see MailServer.vb) for Pegasus: maps
# smtp.mail.example to this machine in /etc/hosts, then, unless port 25 already answers, starts
# the stand-in in the background storing mail in FOLDER (default stubs/smtp/mail) and prints its pid.
# Usage: start-smtp.sh [FOLDER]     (needs root for /etc/hosts and port 25; build first)
here=$(cd "$(dirname "$0")" && pwd)
folder=${1:-$here/mail}
grep -Eq '^127\.0\.0\.1[[:space:]].*smtp\.mail\.example' /etc/hosts || echo '127.0.0.1 smtp.mail.example' >> /etc/hosts
if (exec 3<>/dev/tcp/127.0.0.1/25) 2>/dev/null; then
  echo "port 25 already answers: stand-in not started" >&2
else
  mkdir -p "$folder"
  nohup mono "$here/bin/Debug/net48/SmtpStandIn.exe" "$folder" >> "$folder/server.log" 2>&1 &
  echo $!
fi
