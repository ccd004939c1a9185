/* Part of the serial link in stubs/ (link.sh): a library preloaded into Mono (LD_PRELOAD) so that
 * SerialPort can use a pseudo-terminal where there is no COM port. A pty refuses the modem-line
 * ioctls TIOCMGET and TIOCMSET with ENOTTY, and Mono 6.8 then cannot open it: they are answered
 * with success, no line set. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, void *);
    va_list args;
    va_start(args, request);
    void *arg = va_arg(args, void *);
    va_end(args);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, void *))dlsym(RTLD_NEXT, "ioctl");
    int result = real_ioctl(fd, request, arg);
    if (result == -1 && errno == ENOTTY && (request == TIOCMGET || request == TIOCMSET)) {
        if (request == TIOCMGET)
            *(int *)arg = 0;
        return 0;
    }
    return result;
}

