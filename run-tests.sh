#!/usr/bin/env bash
# Builds HMS.sln and runs its tests under Mono: installs what is missing, starts the database,
# and runs the tests under Xvfb (the data layer shows WinForms message boxes).
set -euo pipefail
cd "$(dirname "$0")"
need=()
command -v mono >/dev/null || need+=(mono-complete)
command -v mariadbd >/dev/null || need+=(mariadb-server)
command -v xvfb-run >/dev/null || need+=(xvfb xauth)
if [ ${#need[@]} -gt 0 ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${need[@]}"
fi
bash 001_HMSDataLayer/Database/start-db.sh
dotnet build HMS.sln
xvfb-run -a dotnet test HMS.sln --no-build
