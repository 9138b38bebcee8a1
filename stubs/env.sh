# Sourced by stubs/start.sh and tests/run.sh: builds what is not built and sets Mono up for the
# stand-ins (System.Management first on MONO_PATH, a Mono config whose MonoPosixHelper set_signal
# is a no-op so SerialPort opens a pseudo-terminal) and a display (Xvfb where there is none).
root=$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)
run=${CT435_RUN:-$root/run}
mkdir -p "$run"
for project in src/CT435GUI.vbproj stubs/CT435/CT435.vbproj stubs/SystemManagement/System.Management.vbproj; do
  dotnet build -nologo -v q "$root/$project" >"$run/build.log" 2>&1 || { cat "$run/build.log"; exit 1; }
done
sed 's|^\(.*MonoPosixHelper.*\)$|<dllmap dll="MonoPosixHelper"><dllentry dll="libc.so.6" name="set_signal" target="sched_yield"/></dllmap>\n\1|' /etc/mono/config >"$run/mono.config"
export MONO_CONFIG=$run/mono.config MONO_PATH=$root/stubs/SystemManagement/bin/Debug/net48 MONO_IOMAP=all
if [ -z "$DISPLAY" ]; then
  Xvfb :87 -screen 0 1280x1024x24 >/dev/null 2>&1 &
  trap "kill $! 2>/dev/null" EXIT
  export DISPLAY=:87
  sleep 1
fi
