#!/usr/bin/env bash
# Startar VCAL: bash vcal.sh [formulär], t.ex. bash vcal.sh MeddelandeF (utan namn TekniskUtrustningF).
# Startar den lokala databasen vid behov, bygger och kör programmet under Mono.
cd "$(dirname "$0")"
bash databas.sh || exit 1
export ODBCINI="$PWD/src/odbc.ini"
dotnet build src/VCAL.vbproj -v q -nologo >/dev/null || exit 1
# Svensk kultur som på användarnas datorer: datum visas som yyyy-MM-dd.
exec env LC_ALL=sv_SE.UTF-8 mono src/bin/Debug/net48/VCAL.exe "$@"
