/* Stand-in for a serial port's modem lines, for the barcode label printer on a pseudo-terminal (socat).
 * Mono's SerialPort asks the port for its modem lines when it opens, which a pseudo-terminal refuses with
 * ENOTTY. Loaded through LD_PRELOAD into the program's mono process, this ioctl answers those requests
 * (TIOCMGET/TIOCMSET/TIOCMBIS/TIOCMBIC) with success, no lines set, when the real call fails with ENOTTY.
 * Built by stubs/standins.sh: gcc -shared -fPIC -o ptymodem.so ptymodem.c -ldl */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list ap;
    va_start(ap, request);
    void *arg = va_arg(ap, void *);
    va_end(ap);
    if (!real_ioctl) real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    int r = real_ioctl(fd, request, arg);
    if (r == -1 && errno == ENOTTY &&
        (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)) {
        if (request == TIOCMGET) *(int *)arg = 0;
        return 0;
    }
    return r;
}
