/*
 * LD_PRELOAD helper for the device stand-in: Mono's SerialPort.Open asks a serial port for its
 * modem lines (TIOCMGET/TIOCMSET), which a pseudo-terminal refuses with ENOTTY. This ioctl
 * answers those two with success (no lines set) where the real one says ENOTTY, so WL21MM.exe
 * can open the socat pseudo-terminal that leads to the stand-in. Every other call goes on as is.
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
    int ret;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    ret = real_ioctl(fd, request, arg);
    if (ret == -1 && errno == ENOTTY && (request == TIOCMGET || request == TIOCMSET)) {
        if (request == TIOCMGET && arg)
            *(int *)arg = 0;
        errno = 0;
        ret = 0;
    }
    return ret;
}
