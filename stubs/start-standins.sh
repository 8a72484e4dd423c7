# Sourced by start.sh and run-tests.sh: builds and starts the stand-ins with their databases in
# $DATA (made from the schema and sample data on first start), maps the support server's name to
# this machine, and stops the stand-ins when the calling script ends.
dotnet build stubs/SqlServer/SqlServerStandIn.vbproj -nologo -v q
grep -q support.partsvendor.example /etc/hosts || echo "127.0.0.1 support.partsvendor.example" >> /etc/hosts
mkdir -p "$DATA"
dotnet stubs/SqlServer/bin/Debug/net10.0/SqlServerStandIn.dll "$PWD" "$DATA" > "$DATA/standin.log" 2>&1 &
STANDIN=$!
trap 'kill $STANDIN 2>/dev/null || true' EXIT
for i in $(seq 50); do grep -q Ready "$DATA/standin.log" && break; sleep 0.2; done
