#!/bin/bash
# Builds and starts the service stand-ins of stubs/Services (the vendor's web service at restUriAddress
# and the CA DMV order service) in the background on http://127.0.0.1:51972/, the address that
# src/App.config gives the program. Data (outbox/ with each relayed message, inventory/, auction/, and
# services.log) go to the folder given as $1, by default /tmp/towadmin-services.
# Does nothing when the services already answer.
data=${1:-/tmp/towadmin-services}
up() { (exec 3<>/dev/tcp/127.0.0.1/51972) 2>/dev/null; }
up && exit 0
cd "$(dirname "$0")/Services" || exit 1
dotnet build -v:q -nologo Services.vbproj >/dev/null || { dotnet build -v:q -nologo Services.vbproj; exit 1; }
mkdir -p "$data"
nohup mono bin/Debug/net48/Services.exe 51972 "$data" >"$data/services.log" 2>&1 &
for i in $(seq 50); do up && exit 0; sleep 0.2; done
echo "The services did not start; see $data/services.log" >&2
exit 1
