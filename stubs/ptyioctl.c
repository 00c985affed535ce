/* Stand-in for a serial port's modem-control lines, which a pseudo-terminal has not got: it
 * refuses TIOCMGET, TIOCMSET, TIOCMBIS and TIOCMBIC, and so Mono's SerialPort.Open throws on a
 * socat pty. Preloaded (LD_PRELOAD=stubs/libptyioctl.so), this answers those four as done when
 * the device refuses them, TIOCMGET reporting no signals; every other ioctl passes unchanged.
 * Build: gcc -shared -fPIC -o stubs/libptyioctl.so stubs/ptyioctl.c -ldl */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdarg.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real)(int, unsigned long, ...);
    va_list ap;
    void *arg;
    int r;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    if (!real)
        real = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    r = real(fd, request, arg);
    if (r == -1 && (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)) {
        if (request == TIOCMGET)
            *(int *)arg = 0;
        r = 0;
    }
    return r;
}
