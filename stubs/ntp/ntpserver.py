#!/usr/bin/env python3
# Stand-in for the internet time (NTP) servers: a small SNTP server on UDP 127.0.0.1 that answers
# client requests (mode 3) from this machine's clock. Usage: ntpserver.py [PORT]  (default 123)
import socket, struct, sys, time

NTP_EPOCH = 2208988800           # seconds from 1900-01-01 to 1970-01-01


def ntp_time(t):
    secs = int(t)
    return struct.pack('!II', secs + NTP_EPOCH, int((t - secs) * 2 ** 32) & 0xFFFFFFFF)


def main():
    port = int(sys.argv[1]) if len(sys.argv) > 1 else 123
    sock = socket.socket(socket.AF_INET, socket.SOCK_DGRAM)
    sock.bind(('127.0.0.1', port))
    print('ntpserver: listening on 127.0.0.1:%d' % port, file=sys.stderr, flush=True)
    while True:
        data, addr = sock.recvfrom(1024)
        received = time.time()
        if len(data) < 48 or data[0] & 0x07 != 3:
            continue                          # not a client request
        version = (data[0] >> 3) & 0x07 or 3
        reply = struct.pack('!BBbb', (version << 3) | 4, 2, 6, -20)   # LI 0, mode 4, stratum 2
        reply += struct.pack('!II', 0, 0)     # root delay, root dispersion
        reply += b'LOCL'                      # reference id
        reply += ntp_time(received)           # reference timestamp
        reply += data[40:48]                  # originate = the client's transmit timestamp
        reply += ntp_time(received)           # receive timestamp
        reply += ntp_time(time.time())        # transmit timestamp
        sock.sendto(reply, addr)


if __name__ == '__main__':
    main()
