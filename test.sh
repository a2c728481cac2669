#!/usr/bin/env bash
# Builds both parts and runs all their tests under mono, on a virtual display with a window manager.
# On a fresh machine it first installs the Debian packages it lacks.
set -euo pipefail
cd "$(dirname "$0")"
missing=()
for package in mono-devel libmono-system-windows-forms4.0-cil libmono-sqlite4.0-cil xvfb xauth openbox fonts-liberation sqlite3; do
    dpkg -s "$package" >/dev/null 2>&1 || missing+=("$package")
done
if [ ${#missing[@]} -gt 0 ]; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${missing[@]}" >/dev/null
fi
tests=()
for project in */tests/*.Tests/*.Tests.vbproj; do
    dotnet build "$project" -nologo -v q -clp:ErrorsOnly
    name=$(basename "$project" .vbproj)
    tests+=("$(dirname "$project")/bin/Debug/net48/$name.dll")
done
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
export FONTCONFIG_FILE=$PWD/fonts.conf
xvfb-run -a -s "-screen 0 1280x1024x24" bash -c 'openbox & sleep 2; timeout 1200 mono "$0"xunit.runner.console/2.9.3/tools/net472/xunit.console.exe "$@" -noshadow' "$packages" "${tests[@]}"
