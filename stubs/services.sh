# Starts and stops the stand-ins that the parts reach on 127.0.0.1 (sourced by ./start and ./test).
# start_services [NNN]: with a part number, only what that part needs; without, all of them.
stub_pids=()
stub_root="$(pwd)/stubs"
# 042's host programs: the stand-ins in stubs/launchers come first on PATH.
export PATH="$(pwd)/stubs/launchers:$PATH"
start_services() {
  local part=${1:-all}
  case $part in 023|all) start_stub webservices WebServices.exe http://127.0.0.1:8023/ 8023 ;; esac
  case $part in 001|026|all) start_stub sqlserver SqlServer.exe "14330 $(pwd)/Books.sql books books" 14330 ;; esac
}
# start_stub FOLDER EXE ARG PORT: builds the stand-in in stubs/FOLDER, runs it under mono, waits until it
# listens on PORT.
start_stub() {
  dotnet build "$stub_root/$1" -v q -nologo >/dev/null || return 1
  mono "$stub_root/$1/bin/Debug/$2" $3 >/dev/null 2>&1 &
  stub_pids+=($!)
  for _ in $(seq 100); do
    (exec 3<>"/dev/tcp/127.0.0.1/$4") 2>/dev/null && return 0
    sleep 0.1
  done
  echo "stand-in $1 did not start" >&2; return 1
}
stop_services() {
  for pid in "${stub_pids[@]}"; do kill "$pid" 2>/dev/null; done
}
