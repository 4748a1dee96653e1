/*
 * STAND-IN for the modem-control lines of a real serial port, for running the program against
 * the controller stand-in over a pty (see README).
 *
 * Mono's SerialPort.Open sets DTR through the TIOCMBIS / TIOCMBIC / TIOCMSET / TIOCMGET ioctls,
 * which a pty refuses with ENOTTY ("Inappropriate ioctl for device"), so Open fails. Loaded with
 * LD_PRELOAD, this library lets those four calls succeed when, and only when, the real call fails
 * with ENOTTY, keeping the line state in memory. A real serial port answers them itself, so
 * nothing changes for it.
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <stddef.h>
#include <sys/ioctl.h>

static int lines = TIOCM_DTR | TIOCM_RTS | TIOCM_CTS | TIOCM_DSR | TIOCM_CD;

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, void *);
    va_list ap;
    void *arg;
    int result;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, void *))dlsym(RTLD_NEXT, "ioctl");
    result = real_ioctl(fd, request, arg);
    if (result != -1 || errno != ENOTTY || arg == NULL)
        return result;
    switch (request) {
    case TIOCMBIS: lines |= *(int *)arg; return 0;
    case TIOCMBIC: lines &= ~*(int *)arg; return 0;
    case TIOCMSET: lines = *(int *)arg; return 0;
    case TIOCMGET: *(int *)arg = lines; return 0;
    }
    return result;
}
