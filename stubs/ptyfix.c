/*
 * Part of the logger stand-in, not of the program: preloaded (LD_PRELOAD) into Mono so that
 * SerialPort.Open works on the pseudo-terminal that socat joins to the stand-in. Open asks for the
 * modem lines (TIOCMGET, then TIOCMSET), which a pseudo-terminal does not have; where the real
 * call fails with ENOTTY, those two requests are answered as success, with no lines set.
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, void *);
    va_list args;
    void *arg;
    int result;

    va_start(args, request);
    arg = va_arg(args, void *);
    va_end(args);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, void *))dlsym(RTLD_NEXT, "ioctl");
    result = real_ioctl(fd, request, arg);
    if (result == -1 && errno == ENOTTY && (request == TIOCMGET || request == TIOCMSET)) {
        if (request == TIOCMGET)
            *(int *)arg = 0;
        return 0;
    }
    return result;
}
