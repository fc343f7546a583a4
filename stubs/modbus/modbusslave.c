/*
 * Stand-in for the power meter's Modbus RTU port (028406-01-R04-02's Modbus diagnostics tab): a
 * small Modbus RTU slave on a pseudo-terminal. The program opens its serial port by name
 * ("COM1".."COM20"), which Mono takes as a path, so the slave makes that name a link to its
 * terminal:
 *
 *     modbusslave <link, e.g. ./COM3>
 *
 * It answers function 04 (read input registers) and 01 (read coils) addressed to its slave id,
 * checking and adding the CRC-16 (polynomial 0xA001, low byte first); other functions get
 * exception 01, addresses past its tables exception 02. Its readings come from the environment:
 *   APM_MODBUS_ID         slave id (default 1)
 *   APM_MODBUS_READINGS   comma-separated values, parameter 0 first; each is one float in two
 *                         input registers, high word first, big-endian (default all 0)
 *   APM_MODBUS_COILS      coil states as a number, bit 0 = coil 0 (default 0)
 * It runs until stopped (SIGTERM or SIGINT), then removes the link.
 * Mono's SerialPort also needs out/stubs/libptysignal.so (ptysignal.c) to open a terminal.
 */
#define _XOPEN_SOURCE 600
#define _DEFAULT_SOURCE
#include <fcntl.h>
#include <poll.h>
#include <signal.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <termios.h>
#include <unistd.h>

#define PARAMETERS 64

static const char *link_name;

static void stop(int signal)
{
    (void)signal;
    unlink(link_name);
    _exit(0);
}

static uint16_t crc16(const uint8_t *data, int length)
{
    uint16_t crc = 0xFFFF;
    for (int i = 0; i < length; i++) {
        crc ^= data[i];
        for (int bit = 0; bit < 8; bit++)
            crc = crc & 1 ? (crc >> 1) ^ 0xA001 : crc >> 1;
    }
    return crc;
}

/* Builds the reply to one request in reply; returns its length, 0 when none is due. */
static int answer(const uint8_t *request, int length, int id, const uint8_t *registers,
                  unsigned long long coils, uint8_t *reply)
{
    if (length != 8 || request[0] != id || crc16(request, 6) != (request[6] | request[7] << 8))
        return 0;
    int function = request[1], start = request[2] << 8 | request[3];
    int count = request[4] << 8 | request[5], size = 0;
    reply[0] = id;
    reply[1] = function;
    if (function == 4 && count >= 1 && count <= 125 && start + count <= PARAMETERS * 2) {
        reply[2] = count * 2;
        memcpy(reply + 3, registers + start * 2, count * 2);
        size = 3 + count * 2;
    } else if (function == 1 && count >= 1 && count <= 2000 && start + count <= 64) {
        reply[2] = (count + 7) / 8;
        memset(reply + 3, 0, reply[2]);
        for (int i = 0; i < count; i++)
            if (coils >> (start + i) & 1)
                reply[3 + i / 8] |= 1 << i % 8;
        size = 3 + reply[2];
    } else {
        reply[1] = function | 0x80;
        reply[2] = function == 4 || function == 1 ? 2 : 1;
        size = 3;
    }
    uint16_t crc = crc16(reply, size);
    reply[size] = crc & 0xFF;
    reply[size + 1] = crc >> 8;
    return size + 2;
}

int main(int argc, char **argv)
{
    if (argc != 2) {
        fprintf(stderr, "usage: modbusslave <link, e.g. ./COM3>\n");
        return 2;
    }
    link_name = argv[1];

    const char *text = getenv("APM_MODBUS_ID");
    int id = text ? atoi(text) : 1;
    text = getenv("APM_MODBUS_COILS");
    unsigned long long coils = text ? strtoull(text, NULL, 0) : 0;
    uint8_t registers[PARAMETERS * 4] = {0};
    text = getenv("APM_MODBUS_READINGS");
    for (int i = 0; text && *text && i < PARAMETERS; i++) {
        char *end;
        float value = strtof(text, &end);
        uint32_t bits;
        memcpy(&bits, &value, 4);
        for (int b = 0; b < 4; b++)
            registers[i * 4 + b] = bits >> (24 - 8 * b);
        text = *end == ',' ? end + 1 : NULL;
    }

    int master = posix_openpt(O_RDWR | O_NOCTTY);
    if (master < 0 || grantpt(master) || unlockpt(master)) {
        perror("modbusslave: pseudo-terminal");
        return 1;
    }
    /* Holding the terminal open keeps it alive between the program's opens, in raw mode. */
    int terminal = open(ptsname(master), O_RDWR | O_NOCTTY);
    struct termios raw;
    tcgetattr(terminal, &raw);
    cfmakeraw(&raw);
    tcsetattr(terminal, TCSANOW, &raw);
    unlink(link_name);
    if (symlink(ptsname(master), link_name)) {
        perror("modbusslave: link");
        return 1;
    }
    signal(SIGTERM, stop);
    signal(SIGINT, stop);

    uint8_t request[256], reply[256];
    int length = 0;
    struct pollfd wait_for = { master, POLLIN, 0 };
    for (;;) {
        /* A frame ends with a pause: what has come is answered after 20 ms of silence. */
        int ready = poll(&wait_for, 1, length ? 20 : -1);
        if (ready > 0) {
            int got = read(master, request + length, sizeof request - length);
            if (got > 0)
                length += got;
            if (length < (int)sizeof request)
                continue;
        }
        int size = answer(request, length, id, registers, coils, reply);
        if (size > 0 && write(master, reply, size) != size)
            perror("modbusslave: write");
        length = 0;
    }
}
