/* Part of the refractometer's stand-in. Mono 6.8's SerialPort.Open sets DTR and RTS through the ioctls
 * TIOCMGET, TIOCMSET, TIOCMBIS and TIOCMBIC, which a pty answers with ENOTTY. Loaded with LD_PRELOAD,
 * this library answers those with success (and no modem lines set) where the real call fails so, which
 * lets LanteLin open the stand-in's pty as its serial port; reading and writing are untouched.
 * Build: gcc -shared -fPIC -o stubs/ptyshim.so stubs/ptyshim.c -ldl */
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
    if (result == -1 && errno == ENOTTY &&
        (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)) {
        if (request == TIOCMGET && arg)
            *(int *)arg = 0;
        return 0;
    }
    return result;
}
