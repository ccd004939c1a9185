# The serial link that stands in for a COM port with a device on it, sourced by start.sh and
# tests/run.sh: socat makes a pseudo-terminal pair, the program's end linked at /dev/ttyACM0 and the
# device's end at $LRD3_DEVICE_PORT, and ptyserial.so, preloaded, lets Mono's SerialPort use them.
here=$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)
gcc -shared -fPIC -o "$here/ptyserial.so" "$here/ptyserial.c" -ldl
export LRD3_DEVICE_PORT=/tmp/lrd3-device
rm -f /dev/ttyACM0 "$LRD3_DEVICE_PORT"
socat PTY,link=/dev/ttyACM0,rawer PTY,link="$LRD3_DEVICE_PORT",rawer &
LINK=$!
trap 'kill $LINK; wait $LINK || true' EXIT
while [ ! -e /dev/ttyACM0 ] || [ ! -e "$LRD3_DEVICE_PORT" ]; do sleep 0.1; done
export LD_PRELOAD="$here/ptyserial.so"
