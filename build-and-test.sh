#!/usr/bin/env bash
# Builds the program, its tests and the main unit's stand-in, then runs the tests under Xvfb.
set -uo pipefail
cd "$(dirname "$0")"
dotnet build VM3000.slnx -v q -nologo || exit 1
xvfb-run -a -s "-screen 0 1280x1024x24 -noreset" dotnet test VM3000.slnx --no-build 2>&1 | tee /tmp/vm3000-test.log
rc=${PIPESTATUS[0]}
awk '/^(Passed|Failed)!/ { for (i = 1; i <= NF; i++) { if ($i == "Failed:") f += $(i+1); if ($i == "Passed:") p += $(i+1); if ($i == "Skipped:") s += $(i+1) } }
     END { printf "%d passed, %d failed, %d skipped\n", p, f, s }' /tmp/vm3000-test.log
exit $rc
