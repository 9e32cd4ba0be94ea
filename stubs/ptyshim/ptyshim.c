/* ptyshim.c: an LD_PRELOAD stand-in for a UART's modem lines, so that Mono's SerialPort works on a pty.
 * A pty refuses the modem-line ioctls (TIOCMGET/TIOCMSET/TIOCMBIS/TIOCMBIC) that SerialPort.Open uses to set
 * DTR/RTS, and Open throws "Inappropriate ioctl for device". Where the real call fails, this ioctl keeps the
 * line bits itself (one word per descriptor; CTS, DSR and CD read as up) and reports success. Every other
 * call, and every call the real ioctl accepts, is passed through unchanged.
 * Build: gcc -shared -fPIC -o libptyshim.so ptyshim.c -ldl
 * Use:   LD_PRELOAD=/path/libptyshim.so mono Program.exe
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <stddef.h>
#include <sys/ioctl.h>

#define NFD 1024
static int lines[NFD];
static char known[NFD];

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list ap;
    va_start(ap, request);
    void *arg = va_arg(ap, void *);
    va_end(ap);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    int saved = errno;
    int r = real_ioctl(fd, request, arg);
    if (r != -1 || fd < 0 || fd >= NFD || arg == NULL ||
        (request != TIOCMGET && request != TIOCMSET && request != TIOCMBIS && request != TIOCMBIC))
        return r;
    if (!known[fd]) {
        lines[fd] = TIOCM_CTS | TIOCM_DSR | TIOCM_CAR;
        known[fd] = 1;
    }
    int *bits = (int *)arg;
    if (request == TIOCMGET) *bits = lines[fd];
    else if (request == TIOCMSET) lines[fd] = *bits;
    else if (request == TIOCMBIS) lines[fd] |= *bits;
    else lines[fd] &= ~*bits;
    errno = saved;
    return 0;
}
