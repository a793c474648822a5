#!/bin/sh
# Starts SelvoTra under Mono from the exe's folder, after the build (see README.md), with its
# start arguments. The device's registry values of stubs/registry go into Mono's registry
# (~/.mono/registry, and MONO_REGISTRY_PATH or /etc/mono/registry) where those keys are absent.
here=$(cd "$(dirname "$0")" && pwd)
machine=${MONO_REGISTRY_PATH:-/etc/mono/registry}
mkdir -p "$HOME/.mono/registry" "$machine"
cp -rn "$here/stubs/registry/CurrentUser" "$HOME/.mono/registry/"
cp -rn "$here/stubs/registry/LocalMachine" "$machine/"
cd "$here/002_SelvoTra/src/bin/Debug/net48" && exec mono SelvoTra.exe "$@"
