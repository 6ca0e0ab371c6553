#!/usr/bin/env bash
# Builds the program and its tests, starts the stand-ins, and runs the tests under Xvfb.
set -uo pipefail
root=$(cd "$(dirname "$0")/.." && pwd)
bash "$root/stubs/start-stand-ins.sh" || exit 1
dotnet build -v q -nologo "$root/tests/Tests.vbproj" || exit 1
# The runner runs in the tests' own folder, with the program's configuration as its own: Mono's
# WCF reads its endpoints from the process's configuration file.
cp ${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.* "$root/tests/bin/"
cd "$root/tests/bin"
cp Tests.dll.config xunit.console.exe.config
MONO_IOMAP=all xvfb-run -a -s "-screen 0 1280x1024x24" mono xunit.console.exe Tests.dll -noshadow -parallel none -appdomains denied | tee /tmp/codebase-tests.log
status=${PIPESTATUS[0]}
summary=$(grep -Eo "Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+" /tmp/codebase-tests.log | tail -1)
read -r total errors failed <<<"$(echo "$summary" | grep -Eo "[0-9]+" | tr '\n' ' ')"
echo "$((${total:-0} - ${errors:-0} - ${failed:-0})) passed, $((${errors:-0} + ${failed:-0})) failed"
exit $status
