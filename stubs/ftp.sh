#!/usr/bin/env bash
# Local replacement for the maker's FTP server, which can't be reached from here: runs the command
# given (the program, or its tests) with an FTP server of Debian's python3-pyftpdlib beside it,
# then stops the server. It serves the folder ftp/ below the current one, with write access, on
# port 21 of this machine, to the user and password that the program sends; the host name that
# the program uploads to is pointed at this machine by a hosts entry, added where it is missing.
grep -qi '^127\.0\.0\.1[[:space:]].*WelviLio\.net' /etc/hosts || echo "127.0.0.1 WelviLio.net" >> /etc/hosts
mkdir -p ftp
/usr/bin/python3 -m pyftpdlib -p 21 -w -d ftp -u "<FTP_USER>" -P "<FTP_PASSWORD>" 2>ftp.log &
server=$!
trap 'kill $server; wait $server' EXIT
for i in $(seq 50); do (echo > /dev/tcp/127.0.0.1/21) 2>/dev/null && break; sleep 0.1; done
"$@"
