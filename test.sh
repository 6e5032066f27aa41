#!/bin/bash
# Builds the program, the stand-ins and the tests, then runs the tests under Mono inside Xvfb.
set -e
cd "$(dirname "$0")"
dotnet build tests/welnerex.Tests.vbproj -nologo -v q
cd tests/bin
rc=0
LANG=ar_EG.UTF-8 MONO_IOMAP=all timeout -k 10 2400 xvfb-run -a mono xunit.console.exe welnerex.Tests.dll -noappdomain -parallel none -xml results.xml || rc=$?
python3 -c "import re;a=re.findall(r'<assembly [^>]*',open('results.xml').read());g=lambda k:sum(int(re.search(k+r'=\"(\d+)\"',x).group(1)) for x in a);print(f'{g(\"passed\")} passed, {g(\"failed\")+g(\"errors\")} failed')" || true
exit $rc
