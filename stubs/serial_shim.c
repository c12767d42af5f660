/* Stand-in for a serial port's modem lines (LD_PRELOAD library).
 * A pseudo-terminal, such as the one the module stand-in serves, has no modem lines, so the
 * modem-line ioctls fail on it and Mono's SerialPort cannot open it. This library answers those
 * four ioctls with success (and no line set) when the terminal lacks them; every other call, and
 * every terminal that has modem lines, goes to the real ioctl.
 * Build: gcc -shared -fPIC -o stubs/serial_shim.so stubs/serial_shim.c -ldl */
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
    int rc;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    rc = real_ioctl(fd, request, arg);
    if (rc == -1 && (errno == ENOTTY || errno == EINVAL) &&
        (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)) {
        if (request == TIOCMGET && arg)
            *(int *)arg = 0;
        errno = 0;
        return 0;
    }
    return rc;
}
