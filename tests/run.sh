#!/usr/bin/env bash
# Builds everything, starts MariaDB and the stand-ins (stubs/start-services.sh) and runs the tests
# with xunit.runner.console under Mono on Xvfb, in the pt-BR culture the program is written for.
set -euo pipefail
root="$(cd "$(dirname "$0")/.." && pwd)"
export LANG=pt_BR.UTF-8 LC_ALL=pt_BR.UTF-8 MONO_IOMAP=all MONO_BROWSER_ENGINE=webkit
dotnet build "$root/tests/Dalredex.Tests" -v q -nologo
bash "$root/stubs/start-services.sh"
runner="$(ls -d "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48)/xunit.console.exe"
# Each test class runs in a program process of its own, as each start of the program is one process.
classes="${*:-AlertasTests Cadastros1Tests Cadastros2Tests ConsultasTests InicioTests OperacaoTests PrincipalTests RelatoriosTests}"
rc=0
for c in $classes; do
  timeout 600 xvfb-run -a -s "-screen 0 1280x1024x24" \
    mono "$runner" "$root/tests/Dalredex.Tests/bin/Debug/net48/Dalredex.Tests.dll" -parallel none -noshadow \
    -class "Dalredex.Tests.$c" || rc=1
done
exit $rc
