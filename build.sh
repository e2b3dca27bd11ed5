#!/usr/bin/env bash
# Builds every project (the solutions the browser reads, then the tests) and, with "test",
# runs all test assemblies in one xunit console call under Mono and Xvfb.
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
rm -f tests/bin/results.xml
status=0
timeout 2400 xvfb-run -a -s "-screen 0 1280x1024x24 -maxclients 1024" mono "$runner" "${assemblies[@]}" -noshadow -parallel none -xml tests/bin/results.xml || status=$?
python3 - <<'PY'
import xml.etree.ElementTree as ET
r = ET.parse('tests/bin/results.xml').getroot()
n = lambda k: sum(int(a.get(k, 0)) for a in r.iter('assembly'))
print(f"{n('passed')} passed, {n('failed') + n('errors')} failed, {n('skipped')} skipped")
PY
exit $status
