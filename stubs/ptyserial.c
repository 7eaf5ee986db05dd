/*
 * Stand-in for the modem-control lines (DTR, RTS, ...) that a pseudo-terminal lacks.
 * Mono's SerialPort sets these lines when it opens a port, and a pseudo-terminal refuses
 * the calls with ENOTTY ("Inappropriate ioctl for device"). Loaded with LD_PRELOAD, this
 * answers TIOCMGET, TIOCMSET, TIOCMBIS and TIOCMBIC from a value held for each descriptor,
 * but only where the real call fails with ENOTTY; every other call passes straight through.
 * Build: gcc -shared -fPIC -o ptyserial.so ptyserial.c -ldl
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

static int lines[1024];

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list ap;
    int *arg;
    int rc;

    va_start(ap, request);
    arg = va_arg(ap, int *);
    va_end(ap);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    rc = real_ioctl(fd, request, arg);
    if (rc == 0 || errno != ENOTTY || fd < 0 || fd >= 1024)
        return rc;
    switch (request) {
    case TIOCMGET: *arg = lines[fd]; return 0;
    case TIOCMSET: lines[fd] = *arg; return 0;
    case TIOCMBIS: lines[fd] |= *arg; return 0;
    case TIOCMBIC: lines[fd] &= ~*arg; return 0;
    }
    return rc;
}
