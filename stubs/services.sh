# Starts and stops the stand-ins that the parts reach on 127.0.0.1 (sourced by ./start and ./test).
# start_services [NNN]: with a part number, only what that part needs; without, all of them.
stub_pids=()
# 042's host programs: the stand-ins in stubs/launchers come first on PATH.
export PATH="$(pwd)/stubs/launchers:$PATH"
start_services() {
  :
}
stop_services() {
  for pid in "${stub_pids[@]}"; do kill "$pid" 2>/dev/null; done
}
