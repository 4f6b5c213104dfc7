#!/usr/bin/env bash
# Starts the stand-ins on localhost in the background: the SQL Server stand-in (with the schema and
# the data .sql files given as arguments), the integrator's e-invoice and e-despatch services and
# the prepaid-credit service (with the ledger file that KONTOR_DEFTERI names, by default the
# shipped one). `bash stubs/baslat.sh stop` ends them.
cd "$(dirname "$0")/.."
pids=stubs/.pids
if [ "$1" = stop ]; then
  [ -f $pids ] && kill $(cat $pids) 2>/dev/null
  rm -f $pids
  exit 0
fi
bash "$0" stop
mkdir -p stubs/log
mono stubs/SqlServer/bin/Debug/net48/SqlServerStub.exe src/Schema.sql "$@" >stubs/log/sql.log 2>&1 & echo $! >>$pids
mono stubs/Entegrator/bin/Debug/net48/Entegrator.exe stubs/Entegrator/hesaplar.xml >stubs/log/entegrator.log 2>&1 & echo $! >>$pids
mono stubs/Kontor/bin/Debug/net48/Kontor.exe "${KONTOR_DEFTERI:-stubs/Kontor/kontor.xml}" >stubs/log/kontor.log 2>&1 & echo $! >>$pids
for port in 14330 8443 8444; do
  for i in $(seq 1 100); do
    (exec 3<>/dev/tcp/localhost/$port) 2>/dev/null && break
    sleep 0.2
  done
done
