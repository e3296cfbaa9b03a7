#!/bin/sh
# Starts the Active Directory stand-in: slapd on ldap://127.0.0.1:<port>/ (default 38901), freshly seeded; stop it by its PID.
set -e
cd "$(dirname "$0")"
rm -rf db && mkdir db
slapadd -q -f slapd.conf -l seed.ldif
exec slapd -d 0 -f slapd.conf -h "ldap://127.0.0.1:${1:-38901}/"
