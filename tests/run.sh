#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under Xvfb and Mono, with a scratch folder
# for the home folder and Mono's machine registry. The runner works in the tests' output folder,
# where a folder C: (and c:, the same one) stands in for the Windows drive.
set -eu
root=$(cd "$(dirname "$0")/.." && pwd)
dotnet build "$root/tests/App.Tests.vbproj"
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
runner=${packages%/}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
out=$root/tests/bin/Debug/net48
mkdir -p "$out/C:" && ln -sfn C: "$out/c:"
work=$(mktemp -d)
trap 'rm -rf "$work"' EXIT
HOME=$work MONO_REGISTRY_PATH=$work/registry MONO_IOMAP=all \
  xvfb-run -a mono "$runner" "$out/App.Tests.dll"
