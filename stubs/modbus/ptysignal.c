/*
 * Stand-in for one call of Mono's native serial helper (MonoPosixHelper), for the Modbus RTU
 * stand-in (modbusslave.c). Mono's SerialPort.Open sets the DTR and RTS lines through
 * set_signal, whose modem-line ioctls a pseudo-terminal refuses ("Inappropriate ioctl for
 * device"). A dllentry in out/stubs/mono.config sends that one call here: it sets the line as
 * usual, and on a pseudo-terminal, which has no modem lines, it succeeds without doing anything.
 */
#include <errno.h>
#include <string.h>
#include <sys/ioctl.h>
#include <unistd.h>

enum { SIGNAL_DTR = 8, SIGNAL_RTS = 16 };   /* System.IO.Ports.SerialSignal */

/* Returns 1 when done, -1 on error (errno set), as SerialPortStream.SetSignal expects. */
int set_signal(int fd, int signal, int value)
{
    int lines;
    int bit = signal == SIGNAL_DTR ? TIOCM_DTR : signal == SIGNAL_RTS ? TIOCM_RTS : 0;

    if (ioctl(fd, TIOCMGET, &lines) == -1) {
        int error = errno;
        const char *name = error == ENOTTY ? ttyname(fd) : NULL;
        if (name != NULL && strncmp(name, "/dev/pts/", 9) == 0)
            return 1;
        errno = error;
        return -1;
    }
    lines = value ? lines | bit : lines & ~bit;
    return ioctl(fd, TIOCMSET, &lines) == -1 ? -1 : 1;
}
