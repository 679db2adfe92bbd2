#!/usr/bin/env bash
# Builds if needed, starts the stub server, then the program under Mono (Xvfb when DISPLAY is unset).
# Mails sent by the program land as .eml files in $LORSANIX_CORREOS (default /tmp/lorsanix-correos).
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
export LORSANIX_CORREOS="${LORSANIX_CORREOS:-/tmp/lorsanix-correos}"
[ -f src/bin/Debug/net48/LorsaNix.exe ] || dotnet build src/LorsaNix.vbproj -nologo -v q
[ -f stubs/Servicios/bin/Debug/net10.0/Servicios.dll ] || dotnet build stubs/Servicios/Servicios.vbproj -nologo -v q
pids=()
trap 'kill "${pids[@]}" 2>/dev/null || true' EXIT
if [ -z "${DISPLAY:-}" ]; then
  Xvfb :98 -screen 0 1280x1024x24 -nolisten tcp -noreset & pids+=($!)
  export DISPLAY=:98
fi
(cd stubs/Servicios && Logging__LogLevel__Default=Warning exec dotnet bin/Debug/net10.0/Servicios.dll --urls http://127.0.0.1:5080 --smtp-port 2525 --correos "$LORSANIX_CORREOS") & pids+=($!)
for _ in $(seq 60); do
  curl -sf -o /dev/null "http://127.0.0.1:5080/wsPELRERA/Service1.asmx?wsdl" && break
  sleep 1
done
cd src/bin/Debug/net48 && mono LorsaNix.exe
