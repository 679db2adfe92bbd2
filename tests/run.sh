#!/usr/bin/env bash
# Builds everything from a clean checkout, starts the stub server (and Xvfb when DISPLAY is unset),
# runs all tests, then stops what it started. Extra arguments go to `dotnet test`.
set -euo pipefail
cd "$(dirname "$0")/.."
export MONO_IOMAP=all
export LORSANIX_CORREOS="${LORSANIX_CORREOS:-/tmp/lorsanix-correos}"
dotnet build stubs/Servicios/Servicios.vbproj -nologo -v q
dotnet build tests/LorsaNix.Tests/LorsaNix.Tests.vbproj -nologo -v q
pids=()
trap 'kill "${pids[@]}" 2>/dev/null || true' EXIT
rm -rf "$LORSANIX_CORREOS"
(cd stubs/Servicios && Logging__LogLevel__Default=Warning exec dotnet bin/Debug/net10.0/Servicios.dll --urls http://127.0.0.1:5080 --smtp-port 2525 --correos "$LORSANIX_CORREOS") & pids+=($!)
for _ in $(seq 60); do
  curl -sf -o /dev/null "http://127.0.0.1:5080/wsPELRERA/Service1.asmx?wsdl" && break
  sleep 1
done
# -noreset: an X server that resets when a client leaves it empty can refuse the connection Mono's
# WinForms opens at start ("Could not open display", seen under load).
if [ -z "${DISPLAY:-}" ]; then
  xvfb-run -a -s "-screen 0 1280x1024x24 -noreset" dotnet test tests/LorsaNix.Tests/LorsaNix.Tests.vbproj --no-build "$@" -- RunConfiguration.DisableAppDomain=true
else
  dotnet test tests/LorsaNix.Tests/LorsaNix.Tests.vbproj --no-build "$@" -- RunConfiguration.DisableAppDomain=true
fi
