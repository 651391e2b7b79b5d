/* Stand-in support, not part of the program: a preload library for the Mono process that talks to
 * the stand-in radio modem (ModemStub) over a pseudo-terminal. Mono's SerialPort sets DTR and RTS
 * with TIOCMGET, TIOCMSET, TIOCMBIS and TIOCMBIC, which a pseudo-terminal refuses with
 * "Inappropriate ioctl for device", so SerialPort.Open fails on it. On a terminal that refuses
 * them, this library lets those four calls succeed; every other call goes through unchanged. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>
#include <unistd.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list ap;
    void *arg;
    int rc;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    rc = real_ioctl(fd, request, arg);
    if (rc == -1 && (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS ||
                     request == TIOCMBIC)) {
        int saved = errno;
        if (isatty(fd)) {
            if (request == TIOCMGET)
                *(int *)arg = 0;
            return 0;
        }
        errno = saved;
    }
    return rc;
}
