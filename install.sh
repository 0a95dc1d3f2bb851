#!/usr/bin/env bash
# Install step: creates the program's key under HKEY_LOCAL_MACHINE, as the installer of a new copy
# does on Windows, with a run counter of 0. It does so once: a key that is already there is left as
# it is, so the counter is never reset. It writes no licence value.
# Mono keeps HKEY_LOCAL_MACHINE in files: /etc/mono/registry/LocalMachine (writable as root), or
# $MONO_REGISTRY_PATH/LocalMachine when that is set. The key's name and the counter's value name
# are the program's hidden strings 634708784 and 634708669, spelt as stubs/ResourceStrings.vb
# gives them.
set -e
key="${MONO_REGISTRY_PATH:-/etc/mono/registry}/LocalMachine/634708784"
if [ ! -e "$key" ]; then
  mkdir -p "$key"
  printf '<values>\n<value name="634708669"\ntype="int">0</value>\n</values>\n' > "$key/values.xml"
fi
