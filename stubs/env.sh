# Sourced by tests/run.sh and stubs/start.sh once they have built what they run: builds the
# stand-in site and the browser engine stand-in, starts Xvfb when no display is set and the
# site on a free local port as the http proxy, and stops both on exit.
dotnet build stubs/site/site.vbproj --nologo -v q -o stubs/site/bin/out
# The browser engine stand-in goes beside the program and beside the tests.
for dir in src/bin/Debug/net48 tests/SiNet.Tests/bin/Debug/net48; do
  if [ -d "$dir" ]; then dotnet build stubs/mono-webkit/mono-webkit.vbproj --nologo -v q -o "$dir"; fi
done
export MONO_BROWSER_ENGINE=webkit
pids=()
# An mplayer the program left running would keep this script's output open: it goes too.
trap 'kill "${pids[@]}" 2>/dev/null || true; pkill -x -g "$(ps -o pgid= $$ | tr -d " ")" mplayer || true' EXIT
if [ -z "${DISPLAY:-}" ]; then
  Xvfb :77 -screen 0 1024x768x24 >/dev/null 2>&1 & pids+=($!)
  export DISPLAY=:77
fi
port=$(python3 -c 'import socket; s=socket.socket(); s.bind(("127.0.0.1", 0)); print(s.getsockname()[1])')
mono stubs/site/bin/out/site.exe "$port" "${SONG_SECONDS:-20}" > stubs/site/bin/site.log 2>&1 & pids+=($!)
export SINET_SITE_LOG="$PWD/stubs/site/bin/site.log"
export http_proxy="http://127.0.0.1:$port"
# Settings the program saves stay out of the user's own folders.
export XDG_CONFIG_HOME="$PWD/stubs/site/bin/home" XDG_DATA_HOME="$PWD/stubs/site/bin/home"
sleep 1
