#!/bin/bash
# Starts わりあてーる体験版 under Mono in ./run, the folder that plays drive C: (see README).
set -e
repo=$(cd "$(dirname "$0")" && pwd)
exe="$repo/src/bin/Release/net48/わりあてーる体験版.exe"
run="$repo/run"

dotnet build "$repo/src/わりあてーる体験版.vbproj" -c Release -v q -nologo
"$repo/src/データ/prepare.sh" "$run"

# The mail server stand-in, unless something already listens on port 25.
if ! (exec 3<>/dev/tcp/127.0.0.1/25) 2>/dev/null; then
    /usr/bin/python3 -m aiosmtpd -n -l 127.0.0.1:25 -c aiosmtpd.handlers.Mailbox "$run/mail" &
    smtp=$!
    trap 'kill $smtp' EXIT
fi

cd "$run"
PATH="$repo/stubs/bin:$PATH" MONO_IOMAP=all LANG=ja_JP.UTF-8 mono "$exe"
