/* ptyshim.c - LD_PRELOAD shim for running GaldeVan against a pseudo-terminal (no relay hardware).
 *
 * Mono's SerialPort.Open() fails on a pty in two places; this shim makes both succeed:
 *  1. DTR/RTS are set with TIOCMGET/TIOCMSET/TIOCMBIS/TIOCMBIC. A pty has no modem lines, so the
 *     kernel answers ENOTTY/EINVAL and Open() throws "Inappropriate ioctl for device". The ioctl()
 *     wrapper reports success for those four requests when they fail that way (TIOCMGET answers
 *     DTR|RTS|CTS|DSR|CD).
 *  2. A pty cannot keep PARENB. glibc's tcsetattr() notices the dropped bit and fails with EINVAL
 *     (seen on every open of a pty whose CLOCAL is already set, i.e. from the second open on), and
 *     Open() throws "Invalid argument". The tcsetattr() wrapper retries once without parity, on a
 *     pty slave only.
 * Every other call is passed through unchanged to the real function (dlsym(RTLD_NEXT, ...)).
 *
 * Build: gcc -shared -fPIC -o ptyshim.so ptyshim.c -ldl
 * Use:   LD_PRELOAD=/path/ptyshim.so mono Program.exe
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>
#include <sys/stat.h>
#include <sys/sysmacros.h>
#include <termios.h>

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
            *(int *)arg = TIOCM_DTR | TIOCM_RTS | TIOCM_CTS | TIOCM_DSR | TIOCM_CD;
        errno = 0;
        return 0;
    }
    return rc;
}

int tcsetattr(int fd, int action, const struct termios *t)
{
    static int (*real_tcsetattr)(int, int, const struct termios *);
    struct termios noparity;
    struct stat st;
    int rc;

    if (!real_tcsetattr)
        real_tcsetattr = (int (*)(int, int, const struct termios *))dlsym(RTLD_NEXT, "tcsetattr");
    rc = real_tcsetattr(fd, action, t);
    if (rc == -1 && errno == EINVAL && t && (t->c_cflag & PARENB) && fstat(fd, &st) == 0 &&
        S_ISCHR(st.st_mode) && major(st.st_rdev) >= 136 && major(st.st_rdev) <= 143) {
        noparity = *t;                      /* Unix98 pty slaves use majors 136-143 */
        noparity.c_cflag &= ~(PARENB | PARODD);
        rc = real_tcsetattr(fd, action, &noparity);
    }
    return rc;
}
