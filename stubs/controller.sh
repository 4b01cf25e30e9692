#!/usr/bin/env bash
# Stand-in for the generator controller and its xBee radio module, devices that are not here.
# It sends the text frames it is given, the way the controller sends them, and shows what the
# monitor writes back.
#   controller.sh udp PORT FRAME...  each FRAME as one UDP datagram to 127.0.0.1:PORT
#   controller.sh serial LINK        a pseudo serial line whose monitor end is linked at LINK
#                                    (e.g. /dev/ttyUSB7, which the monitor's port list shows);
#                                    each line of standard input goes out on it as a frame, and
#                                    what the monitor writes on it is printed on standard output.
# Mono's SerialPort opens a pseudo terminal only with ptyshim.so preloaded (see the README).
case "$1" in
  udp)
    port=$2
    shift 2
    for frame in "$@"; do
      printf '%s' "$frame" > "/dev/udp/127.0.0.1/$port"
      sleep 0.1
    done ;;
  serial)
    exec socat PTY,link="$2",raw,echo=0 STDIO ;;
  *)
    echo "usage: $0 udp PORT FRAME... | serial LINK" >&2
    exit 2 ;;
esac
