#!/usr/bin/env python3
"""Stand-in time server: answers NTP (version 3, mode 4 reply) requests on UDP 127.0.0.1:123
with this machine's clock. The reply carries the transmit timestamp in bytes 40-47, seconds
since 1900 and a 32-bit fraction, big-endian, which is what MainForm.GetNetworkTime reads.
Usage: ntp_server.py [port]   (default 123)
"""
import socket, struct, sys, time

NTP_EPOCH = 2208988800  # seconds from 1900-01-01 to 1970-01-01


def timestamp(t):
    return struct.pack("!II", int(t) + NTP_EPOCH, int((t % 1) * 2 ** 32))


def reply(request, received):
    sent = time.time()
    head = struct.pack("!BBbb", 0x1C, 1, 6, -20) + bytes(8) + b"LOCL"
    origin = request[40:48] if len(request) >= 48 else bytes(8)
    return head + timestamp(received) + origin + timestamp(received) + timestamp(sent)


if __name__ == "__main__":
    port = int(sys.argv[1]) if len(sys.argv) > 1 else 123
    sock = socket.socket(socket.AF_INET, socket.SOCK_DGRAM)
    sock.bind(("127.0.0.1", port))
    while True:
        data, peer = sock.recvfrom(512)
        sock.sendto(reply(data, time.time()), peer)
