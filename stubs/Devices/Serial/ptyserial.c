/*
 * Stand-in for a serial port's modem-control lines on a pseudo-terminal (preloaded into the
 * program by start.sh, LD_PRELOAD). Mono's SerialPort sets DTR and RTS when it opens a port
 * (ioctl TIOCMBIS/TIOCMBIC/TIOCMGET/TIOCMSET); a pty has no such lines and refuses with ENOTTY,
 * so the open fails. Here those four requests, when the terminal refuses them, succeed: the
 * lines the program sets are kept per descriptor, and the device side reads as ready
 * (DSR, CTS, CD). Every other request goes through unchanged.
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>
#include <termios.h>
#include <unistd.h>

#define MAXFD 1024
static int lines[MAXFD];

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real)(int, unsigned long, ...);
    va_list ap;
    void *arg;
    int ret, *bits;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    if (real == NULL)
        real = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    ret = real(fd, request, arg);
    if (ret != -1 || (errno != ENOTTY && errno != EINVAL) || fd < 0 || fd >= MAXFD || !isatty(fd))
        return ret;
    bits = (int *)arg;
    switch (request) {
    case TIOCMGET:
        *bits = lines[fd] | TIOCM_DSR | TIOCM_CTS | TIOCM_CD;
        return 0;
    case TIOCMSET:
        lines[fd] = *bits & (TIOCM_DTR | TIOCM_RTS);
        return 0;
    case TIOCMBIS:
        lines[fd] |= *bits & (TIOCM_DTR | TIOCM_RTS);
        return 0;
    case TIOCMBIC:
        lines[fd] &= ~*bits;
        return 0;
    }
    return ret;
}
