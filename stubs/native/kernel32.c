/* Stand-in for kernel32.dll: only Sleep, which SleepFunctionsA declares with a 64-bit argument. */
#include <stdint.h>
#include <time.h>

int Sleep(int64_t ms)
{
    struct timespec t = { ms / 1000, (ms % 1000) * 1000000L };
    nanosleep(&t, NULL);
    return 0;
}
