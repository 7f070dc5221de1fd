#!/usr/bin/env bash
# Builds every part, starts the stand-ins (stubs/) on loopback and runs all the tests.
set -e
cd "$(dirname "$0")"
dotnet build NAV2017Integration.slnx
data=$(mktemp -d)
mono stubs/NavService/bin/Debug/net48/NavService.exe > "$data/nav.log" 2>&1 &
nav=$!
mono stubs/SqlServer/bin/Debug/net48/SqlServer.exe --data "$data/sql" --user sa --password 'Stand1n!' > "$data/sql.log" 2>&1 &
sql=$!
trap 'kill $nav $sql' EXIT
export PATH="$PWD/stubs/commands:$PATH" MONO_IOMAP=all NAV2017_SERVICES_LOG="$data/services.log" MONO_REGISTRY_PATH="$data/registry"
sleep 3
xvfb-run -a dotnet test NAV2017Integration.slnx --no-build
