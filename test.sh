#!/bin/bash
# Builds the program, the stand-ins and the tests, then runs the tests under Mono inside Xvfb.
set -e
cd "$(dirname "$0")"
dotnet build tests/welnerex.Tests.vbproj -nologo -v q
cd tests/bin
rc=0
LANG=ar_EG.UTF-8 MONO_IOMAP=all xvfb-run -a mono xunit.console.exe welnerex.Tests.dll -noappdomain -parallel none -xml results.xml || rc=$?
python3 -c "import re;t=open('results.xml').read();p=sum(map(int,re.findall(r' passed=\"(\d+)\"',t)));f=sum(map(int,re.findall(r' failed=\"(\d+)\"',t)));print(f'{p} passed, {f} failed')" || true
exit $rc
