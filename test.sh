#!/bin/bash
# Builds the whole solution and runs every test under Mono (windows under Xvfb),
# closing with a line "N passed, N failed".
set -uo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all FONTCONFIG_FILE=$PWD/fonts.conf
export LANG=en_US.UTF-8  # the program writes and checks US short dates (M/d/yyyy)
export MONO_GC_PARAMS=nursery-size=64m  # fewer collections, so fonts are seldom finalized while the tests run
export MONO_REGISTRY_PATH=$(mktemp -d)  # the tests' registry values stay out of the machine's
dotnet build TOM.sln -nologo -v q -clp:ErrorsOnly || exit 1
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
console=$(find "$packages/nunit.consolerunner" -name nunit3-console.exe | sort | tail -1)
# --inprocess: a separate agent process sometimes died as it was stopped after the last test
# ("RemotingException: Connection closed"), and its results were lost with it.
# A fresh HOME: Mono's file dialog keeps a history of file names there that the tests must not meet.
HOME=$(mktemp -d) timeout 2400 xvfb-run -a mono "$console" bin/Gecko.Tests.dll --inprocess --workers=1 --noheader --result=bin/TestResult.xml "$@"
status=$?
python3 - <<'PY'
import xml.etree.ElementTree as ET
r = ET.parse('bin/TestResult.xml').getroot()
print(f"{r.get('passed')} passed, {r.get('failed')} failed")
PY
exit $status
