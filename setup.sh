#!/usr/bin/env bash
# Instala o que falta (Mono, Xvfb, PostgreSQL), inicia o PostgreSQL e cria o banco lanvevio.
set -e
cd "$(dirname "$0")"
need=""
for p in "$@" mono-runtime libmono-system-data-entity4.0-cil libmono-system-windows-forms4.0-cil xvfb xauth postgresql; do
  dpkg -s "$p" >/dev/null 2>&1 || need="$need $p"
done
if [ -n "$need" ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $need >/dev/null
fi
pg_ctlcluster "$(ls /etc/postgresql | sort -n | tail -1)" main start >/dev/null 2>&1 || true
until pg_isready -q -h localhost; do sleep 1; done
if [ -z "$(runuser -u postgres -- psql -tAc "SELECT 1 FROM pg_database WHERE datname = 'lanvevio'")" ]; then
  runuser -u postgres -- psql -q -c "CREATE ROLE lanvevio LOGIN PASSWORD 'lanvevio'" 2>/dev/null || true
  runuser -u postgres -- createdb -O lanvevio lanvevio
  PGPASSWORD=lanvevio psql -q -h localhost -U lanvevio -d lanvevio -v ON_ERROR_STOP=1 -f src/Lanvevio.sql
fi
