/*
 * Stand-in for the modem lines that a pseudo-terminal lacks. Mono's SerialPort.Open sets DTR and
 * RTS with TIOCMGET and TIOCMBIS, which a pseudo-terminal refuses with ENOTTY, so the port to the
 * LC-3000 module stand-in (lc3000_module.py) would not open. Preloaded into mono with LD_PRELOAD,
 * this answers TIOCMGET (no lines set), TIOCMSET, TIOCMBIS and TIOCMBIC with success where the
 * real call fails with ENOTTY, and passes every other call through unchanged.
 * Build: gcc -shared -fPIC -o stubs/modemlines.so stubs/modemlines.c -ldl
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <stddef.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list args;
    void *arg;
    int result;

    va_start(args, request);
    arg = va_arg(args, void *);
    va_end(args);
    if (real_ioctl == NULL)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    result = real_ioctl(fd, request, arg);
    if (result == -1 && errno == ENOTTY &&
        (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)) {
        if (request == TIOCMGET)
            *(int *)arg = 0;
        return 0;
    }
    return result;
}
