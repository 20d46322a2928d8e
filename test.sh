#!/usr/bin/env bash
# Builds everything and runs the tests (under Mono, on a virtual display when none is set). The tests
# start the SQL Server stand-in (stubs/SqlServer) themselves.
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
# The tests get a HOME of their own, so the registry Mono keeps there (the trial licence among it) starts new.
home=$(mktemp -d)
trap 'rm -rf "$home"' EXIT
if [ -z "${DISPLAY:-}" ]; then
  # Xvfb takes a free display and writes its number once it takes connections (a slow start or a display
  # still held by an earlier run left every test without one).
  Xvfb -displayfd 3 -screen 0 1280x1024x24 3>"$home/display" >/dev/null 2>&1 &
  xvfb=$!
  trap 'kill $xvfb 2>/dev/null || true; rm -rf "$home"' EXIT
  while [ ! -s "$home/display" ] && kill -0 $xvfb 2>/dev/null; do sleep 0.2; done
  export DISPLAY=:$(cat "$home/display")
fi
dotnet build src/MitaTix.vbproj -nologo -v q
dotnet build stubs/SqlServer/SqlServer.vbproj -nologo -v q
dotnet build tests/MitaTix.Tests/MitaTix.Tests.vbproj -nologo -v q
# A test that makes no progress for five minutes ends the run, named, rather than holding it up.
dotnet test tests/MitaTix.Tests/MitaTix.Tests.vbproj -nologo --no-build -e HOME="$home" --blame-hang-timeout 5m
