/* Stand-in for a KKL cable's line control on a pseudo-terminal, loaded with LD_PRELOAD.
 * A pty refuses the modem-line ioctls and the serial_struct ones Mono uses for a custom baud
 * rate; where the real call fails so, the TIOCM* calls keep the line state here and succeed, and
 * TIOCGSERIAL/TIOCSSERIAL succeed. Each change of RTS, which drives the K-line (RTS on = line low),
 * is appended as "<unix time in ms> <level 0 or 1>" to the file named by $KLINE. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <linux/serial.h>
#include <pthread.h>
#include <stdarg.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/ioctl.h>
#include <time.h>

static int modem_lines;
static pthread_mutex_t lock = PTHREAD_MUTEX_INITIALIZER;

static void set_lines(int lines)
{
    pthread_mutex_lock(&lock);
    int changed = (modem_lines ^ lines) & TIOCM_RTS;
    modem_lines = lines;
    const char *path = getenv("KLINE");
    FILE *file = changed && path ? fopen(path, "a") : NULL;
    if (file) {
        struct timespec now;
        clock_gettime(CLOCK_REALTIME, &now);
        fprintf(file, "%lld %d\n", (long long)now.tv_sec * 1000 + now.tv_nsec / 1000000, (lines & TIOCM_RTS) ? 0 : 1);
        fclose(file);
    }
    pthread_mutex_unlock(&lock);
}

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list args;
    va_start(args, request);
    void *arg = va_arg(args, void *);
    va_end(args);
    if (!real_ioctl) real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    int result = real_ioctl(fd, request, arg);
    if (result != -1 || (errno != ENOTTY && errno != EINVAL)) return result;
    switch (request) {
    case TIOCMGET: *(int *)arg = modem_lines; return 0;
    case TIOCMSET: set_lines(*(int *)arg); return 0;
    case TIOCMBIS: set_lines(modem_lines | *(int *)arg); return 0;
    case TIOCMBIC: set_lines(modem_lines & ~*(int *)arg); return 0;
    case TIOCGSERIAL: memset(arg, 0, sizeof(struct serial_struct)); return 0;
    case TIOCSSERIAL: return 0;
    default: return result;
    }
}
