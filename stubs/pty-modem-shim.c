/*
 * Stand-in part for the serial device that these machines lack (see serial-standin.sh).
 * Loaded with LD_PRELOAD into Mono: the kernel answers ENOTTY to the modem-line ioctls on a
 * pseudo-terminal, and Mono's SerialPort.Open fails on that. This ioctl calls the real one and
 * turns only that failure of TIOCMGET/TIOCMSET/TIOCMBIS/TIOCMBIC into success (no lines set).
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list ap;
    void *arg;
    int result;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    result = real_ioctl(fd, request, arg);
    if (result == -1 && errno == ENOTTY &&
        (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)) {
        if (request == TIOCMGET && arg)
            *(int *)arg = 0;
        return 0;
    }
    return result;
}
