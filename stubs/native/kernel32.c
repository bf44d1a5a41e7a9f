/* Stand-in for kernel32.dll: only Sleep, which takes a 32-bit DWORD of milliseconds. */
#include <stdint.h>
#include <time.h>

int Sleep(uint32_t ms)
{
    struct timespec t = { ms / 1000, (ms % 1000) * 1000000L };
    nanosleep(&t, NULL);
    return 0;
}
