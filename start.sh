#!/usr/bin/env bash
# 伝八君をここ (Linux) で起動する: ビルドし、プリンターの代わりを起こし、出力フォルダーで Mono に渡す。
set -e
cd "$(dirname "$0")"
dotnet build src/part.vbproj -nologo -v q
bash printer.sh
cd src/bin/Debug/net48
[ -f data.mdb ] || sqlite3 data.mdb < data.sql
export MONO_IOMAP=all
if [ -n "${DISPLAY:-}" ]; then exec mono 伝八君.exe; else exec xvfb-run -a mono 伝八君.exe; fi
