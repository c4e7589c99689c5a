#!/bin/sh
# Records in Mono's registry what a .NET Framework 4.8 install records on Windows and lorviNorSetup's
# dradaRioDotNetFrameWorkCheck reads: HKLM\SOFTWARE\Microsoft\NET Framework Setup\NDP\v4\Full, Release.
# Mono keeps each HKLM key as a lower-case folder with a values.xml, under $MONO_REGISTRY_PATH
# (default /etc/mono/registry, so run as root there).
k="${MONO_REGISTRY_PATH:-/etc/mono/registry}/LocalMachine/software/microsoft/net framework setup/ndp/v4/full"
mkdir -p "$k" && echo '<values><value name="Release" type="int">528040</value></values>' > "$k/values.xml"
