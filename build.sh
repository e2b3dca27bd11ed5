#!/usr/bin/env bash
# Builds every project (the solutions the browser reads, then the tests) and, with "test",
# runs all test assemblies in a few xunit console calls under Mono and Xvfb.
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
slns=(Samples/CS/*.sln Samples/VB/*.sln Samples/Showcase/*.sln 297_InfragisticsGuidanceWinFormsFeat/src/FeatureBrowser.csproj 057_part/src/Fensarix.Olap.DataSource.v20.2.csproj 076_part/src/TeldeNix.Controls.Charts.XamFinancialChart.csproj 104_part/src/TeldeNix.Controls.Navigation.XamZoomSlider.csproj 314_part/src/Fensarix.Win.UltraWinSpreadsheet.ChartAdapter.v20.2.csproj 085_InfragisticsSamples/src/InfragisticsSamples.vbproj 405_InfragisticsSamplesResourcesSamp/src/SamplesBrowser.csproj stubs/Design/DesignExample/DesignExample.csproj tests/Tests.sln)
for sln in "${slns[@]}"; do
  [ -f "$sln" ] || continue
  echo "== building $sln"
  dotnet build "$sln" -m -nologo -v q -clp:ErrorsOnly
done
[ "${1:-}" = test ] || exit 0

packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
runner="$packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
mapfile -t assemblies < <(ls tests/bin/*/*.Tests.dll)
rm -f tests/bin/results-*.xml
# The assemblies run in twelve runner calls of one to four minutes, each limited to seven (the limit is put on mono itself,
# which a hang in its crash report can keep past a TERM: it is killed 30 s later). Mono can deadlock or crash
# while a runner unloads an assembly (a runtime fault, not a test's): a call that ends without writing
# its results is run once more; a call that wrote them (failed tests included) is never run again.
chunks=12 per=$(( (${#assemblies[@]} + chunks - 1) / chunks ))
for ((c = 0; c < chunks; c++)); do
  part=("${assemblies[@]:c*per:per}")
  [ ${#part[@]} -gt 0 ] || continue
  for try in 1 2; do
    xvfb-run -a -s "-screen 0 1280x1024x24 -maxclients 1024" timeout -k 30 420 mono "$runner" "${part[@]}" -noshadow -parallel none -xml tests/bin/results-$c.xml || true
    [ -s tests/bin/results-$c.xml ] && break
    echo "== runner call $((c + 1)) of $chunks ended without results (try $try)"
  done
done
python3 - "${#assemblies[@]}" <<'PY'
import glob, sys, xml.etree.ElementTree as ET
ran = [a for f in glob.glob('tests/bin/results-*.xml') for a in ET.parse(f).getroot().iter('assembly')]
n = lambda k: sum(int(a.get(k, 0)) for a in ran)
missing = int(sys.argv[1]) - len(ran)
for a in ran:
    for t in a.iter('test'):
        if t.get('result') == 'Fail': print('FAILED: ' + t.get('name'))
    for e in a.iter('error'): print('ERROR: ' + a.get('name', '') + ' ' + (e.get('name') or e.get('type') or ''))
print(f"{n('passed')} passed, {n('failed') + n('errors')} failed, {n('skipped')} skipped" + (f", {missing} test assemblies without results" if missing else ""))
sys.exit(1 if n('failed') + n('errors') or missing else 0)
PY
