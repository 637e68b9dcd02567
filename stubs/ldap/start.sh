#!/usr/bin/env bash
# Stand-in for the Active Directory server: starts OpenLDAP's slapd on 127.0.0.1 at LDAP_PORT
# (3890 unless set) and loads seed computers and users whose logon times are counted back from
# now. Where it already runs, its entries are replaced by the seed instead, so that connections
# still open to it are not cut. Bind as cn=admin,dc=corp,dc=local with the password secret.
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
port=${LDAP_PORT:-3890}
run=${LDAP_RUN:-/tmp/domaincontrol-ldap}
base="dc=corp,dc=local"

# A Windows FILETIME: 100-nanosecond steps since 1601-01-01, DAYS days ago.
filetime() { echo $(( ($(date +%s) - $1 * 86400 + 11644473600) * 10000000 )); }

computer() { # name, days since last logon (- for never), userAccountControl, dNSHostName
  printf 'dn: cn=%s,%s\nobjectClass: computer\ncn: %s\nsAMAccountName: %s$\nuserAccountControl: %s\ndNSHostName: %s\n' \
    "$1" "$base" "$1" "$1" "$3" "$4"
  [ "$2" = - ] || printf 'lastLogonTimestamp: %s\n' "$(filetime "$2")"
  echo
}
user() { # name, days since last logon (- for never), userAccountControl, lockoutTime
  printf 'dn: cn=%s,%s\nobjectClass: user\ncn: %s\nsAMAccountName: %s\nuserAccountControl: %s\nlockoutTime: %s\n' \
    "$1" "$base" "$1" "$2" "$4" "$5"
  [ "$3" = - ] || printf 'lastLogon: %s\n' "$(filetime "$3")"
  echo
}

seed() {
  computer PC-RECENT 3 4096 pc-recent.corp.invalid
  computer PC-WEEKS 14 4096 pc-weeks.corp.invalid
  computer PC-OLD 45 4096 localhost
  computer PC-STALE 200 4098 pc-stale.corp.invalid
  computer PC-NEW - 4096 pc-new.corp.invalid
  user "Ayse Recent" ayse 2 512 0
  user "Burak Stale" burak 45 512 0
  user "Cem Disabled" cem 120 514 0
  user "Deniz Locked" deniz 60 512 1
  user "Emre Never" emre - 512 0
}

auth=(-x -H "ldap://127.0.0.1:$port" -D "cn=admin,$base" -w secret)
if ldapsearch "${auth[@]}" -b "$base" -s base >/dev/null 2>&1; then
  ldapsearch "${auth[@]}" -LLL -o ldif-wrap=no -b "$base" -s one dn | sed -n 's/^dn: //p' | ldapdelete "${auth[@]}"
  seed | ldapadd "${auth[@]}" >/dev/null
  exit 0
fi

rm -rf "$run"
mkdir -p "$run/data"
cat > "$run/slapd.conf" <<CONF
include /etc/ldap/schema/core.schema
include $here/ad.schema
pidfile $run/slapd.pid
defaultsearchbase "$base"
modulepath /usr/lib/ldap
moduleload back_mdb
database mdb
suffix "$base"
rootdn "cn=admin,$base"
rootpw secret
directory $run/data
CONF
{
  printf 'dn: %s\nobjectClass: dcObject\nobjectClass: organization\ndc: corp\no: corp\n\n' "$base"
  seed
} | slapadd -q -f "$run/slapd.conf"
slapd -f "$run/slapd.conf" -h "ldap://127.0.0.1:$port/"
for _ in $(seq 50); do
  ldapsearch "${auth[@]}" -b "$base" -s base >/dev/null 2>&1 && exit 0
  sleep 0.1
done
echo "slapd did not answer on port $port" >&2
exit 1
