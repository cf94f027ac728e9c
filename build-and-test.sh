#!/usr/bin/env bash
# Builds every part (FreeScheduler.slnx) and runs the tests under Mono and Xvfb.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build FreeScheduler.slnx -nologo -v q
export MONO_IOMAP=all
runner=$(ls -d "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
status=0
for t in tests/*/bin/Debug/net48/*.Tests.dll; do
  # The runner runs from the tests' folder, beside FreeScheduler.exe, so that Application.StartupPath
  # is the program's folder as when it runs (frmFtp looks for its downloaded file there).
  cp "$(dirname "$runner")"/xunit.* "$(dirname "$t")"/
  xvfb-run -a mono "$(dirname "$t")/xunit.console.exe" "$t" -noshadow -parallel none -xml "${t%.dll}.xml" || status=1
done
python3 - tests/*/bin/Debug/net48/*.Tests.xml <<'PY'
import sys, xml.etree.ElementTree as ET
p = f = s = 0
for x in sys.argv[1:]:
    for a in ET.parse(x).getroot().iter('assembly'):
        p += int(a.get('passed')); f += int(a.get('failed')) + int(a.get('errors', 0)); s += int(a.get('skipped'))
print(f"{p} passed, {f} failed, {s} skipped")
PY
exit $status
