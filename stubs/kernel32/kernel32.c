/* Stand-in for the Windows kernel32 calls that POSSync declares (GetLocalTime, SetLocalTime, Beep),
   for running it under Mono. SetLocalTime never touches the machine's clock: it keeps, for this
   process only, the offset between the time it is given and now; GetLocalTime returns now plus that
   offset. Beep makes no sound and returns nonzero.
   Build:  gcc -shared -fPIC -O2 -o libkernel32.so kernel32.c
   Mono finds it, beside POSSync.exe, through POSSync.exe.config:
     <dllmap dll="kernel32" target="libkernel32.so"/>                                             */
#include <stddef.h>
#include <sys/time.h>
#include <time.h>

typedef struct {
    unsigned short wYear, wMonth, wDayOfWeek, wDay, wHour, wMinute, wSecond, wMilliseconds;
} SYSTEMTIME;

static long long offset_ms = 0;

static long long now_ms(void)
{
    struct timeval tv;
    gettimeofday(&tv, NULL);
    return (long long)tv.tv_sec * 1000 + tv.tv_usec / 1000;
}

void GetLocalTime(SYSTEMTIME *t)
{
    long long ms = now_ms() + offset_ms;
    time_t s = (time_t)(ms / 1000);
    struct tm tm;
    localtime_r(&s, &tm);
    t->wYear = tm.tm_year + 1900;
    t->wMonth = tm.tm_mon + 1;
    t->wDayOfWeek = tm.tm_wday;
    t->wDay = tm.tm_mday;
    t->wHour = tm.tm_hour;
    t->wMinute = tm.tm_min;
    t->wSecond = tm.tm_sec;
    t->wMilliseconds = ms % 1000;
}

int SetLocalTime(const SYSTEMTIME *t)
{
    struct tm tm = {0};
    time_t s;
    tm.tm_year = t->wYear - 1900;
    tm.tm_mon = t->wMonth - 1;
    tm.tm_mday = t->wDay;
    tm.tm_hour = t->wHour;
    tm.tm_min = t->wMinute;
    tm.tm_sec = t->wSecond;
    tm.tm_isdst = -1;
    s = mktime(&tm);
    if (s == (time_t)-1)
        return 0;
    offset_ms = (long long)s * 1000 + t->wMilliseconds - now_ms();
    return 1;
}

int Beep(unsigned int dwFreq, unsigned int dwDuration)
{
    return 1;
}
