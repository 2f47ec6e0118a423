/* Stand-in for a serial port's modem lines on a pseudo-terminal (no serial port here). Mono's
 * SerialPort.Open sets DTR and RTS with TIOCMGET/TIOCMSET, which the kernel refuses on a
 * pseudo-terminal with ENOTTY. Loaded with LD_PRELOAD, this wraps ioctl and, only where the real
 * call fails that way, answers success, TIOCMGET reporting no lines set. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list args;
    va_start(args, request);
    void *arg = va_arg(args, void *);
    va_end(args);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    int result = real_ioctl(fd, request, arg);
    if (result == -1 && errno == ENOTTY && (request == TIOCMGET || request == TIOCMSET)) {
        if (request == TIOCMGET)
            *(int *)arg = 0;
        return 0;
    }
    return result;
}
