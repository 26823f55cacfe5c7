/* Stand-in for winmm.dll's multimedia timer (timeSetEvent/timeKillEvent), which Form1's WarteTimer
 * calls. Built as libwinmm.so beside QuameTia.exe, where Mono finds it for "winmm.dll".
 * Each timer is a thread that calls the callback after delay ms, and again every delay ms while
 * flags has TIME_PERIODIC, until timeKillEvent; the callback may kill its own timer. */
#include <pthread.h>
#include <stdlib.h>
#include <time.h>

#define TIME_PERIODIC 1
#define TIMERR_NOCANDO 97
#define MAX_TIMERS 64

typedef int (*timer_callback)(int id, int msg, int user, int dw1, int dw2);

static struct timer {
    int in_use, killed, delay, user, flags;
    timer_callback callback;
} timers[MAX_TIMERS];
static pthread_mutex_t lock = PTHREAD_MUTEX_INITIALIZER;

static int killed(struct timer *t)
{
    pthread_mutex_lock(&lock);
    int result = t->killed;
    pthread_mutex_unlock(&lock);
    return result;
}

static void *run(void *arg)
{
    int id = (int)(long)arg;
    struct timer *t = &timers[id - 1];
    struct timespec next;
    clock_gettime(CLOCK_MONOTONIC, &next);
    for (;;) {
        next.tv_sec += t->delay / 1000;
        next.tv_nsec += (long)(t->delay % 1000) * 1000000;
        if (next.tv_nsec >= 1000000000) { next.tv_sec++; next.tv_nsec -= 1000000000; }
        while (clock_nanosleep(CLOCK_MONOTONIC, TIMER_ABSTIME, &next, NULL) != 0) {}
        if (killed(t)) break;
        t->callback(id, 0, t->user, 0, 0);
        if (!(t->flags & TIME_PERIODIC) || killed(t)) break;
    }
    pthread_mutex_lock(&lock);
    t->in_use = 0;
    pthread_mutex_unlock(&lock);
    return NULL;
}

int timeSetEvent(int delay, int resolution, timer_callback callback, int user, int flags)
{
    (void)resolution;
    pthread_t thread;
    int id = 0;
    if (callback == NULL || delay <= 0) return 0;
    pthread_mutex_lock(&lock);
    for (int i = 0; i < MAX_TIMERS && !id; i++) {
        if (!timers[i].in_use) {
            timers[i] = (struct timer){1, 0, delay, user, flags, callback};
            id = i + 1;
        }
    }
    pthread_mutex_unlock(&lock);
    if (id && pthread_create(&thread, NULL, run, (void *)(long)id) == 0) pthread_detach(thread);
    else if (id) { timers[id - 1].in_use = 0; id = 0; }
    return id;
}

int timeKillEvent(int id)
{
    int result = TIMERR_NOCANDO;
    if (id < 1 || id > MAX_TIMERS) return TIMERR_NOCANDO;
    pthread_mutex_lock(&lock);
    if (timers[id - 1].in_use && !timers[id - 1].killed) {
        timers[id - 1].killed = 1;
        result = 0;
    }
    pthread_mutex_unlock(&lock);
    return result;
}
