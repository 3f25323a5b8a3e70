#!/usr/bin/env bash
# Setup step of the Excel stand-in: "installs" it the way NordaDex looks for Excel, by writing the key
# HKCR\Excel.Application\CurVer into Mono's file-based registry (MONO_REGISTRY_PATH, or Mono's
# machine store /etc/mono/registry).
set -eu
key="${MONO_REGISTRY_PATH:-/etc/mono/registry}/ClassesRoot/excel.application/curver"
mkdir -p "$key"
printf '<values>\n<value name=""\ntype="string">Excel.Application.16</value>\n</values>\n' > "$key/values.xml"
