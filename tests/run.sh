#!/usr/bin/env bash
# テストを建てて xunit.console で走らせ、最後に "N passed, N failed" を出す。
set -u
cd "$(dirname "$0")"
dotnet build tests.vbproj -nologo -v q || exit 1
out=bin/Debug/net48
rm -f "$out/results.xml"
MONO_IOMAP=all xvfb-run -a mono ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net452/xunit.console.exe \
  "$out/tests.dll" -parallel none -noshadow -xml "$out/results.xml" "$@"
[ -f "$out/results.xml" ] || { echo "no results written"; exit 1; }
passed=$(grep -o 'passed="[0-9]*"' "$out/results.xml" | head -1 | grep -o '[0-9]*')
failed=$(grep -o 'failed="[0-9]*"' "$out/results.xml" | head -1 | grep -o '[0-9]*')
echo "$passed passed, $failed failed"
[ "$failed" = 0 ] && [ "$passed" -gt 0 ]
