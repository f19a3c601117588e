/* Stand-in for the Windows winmm.dll calls that Form1 declares: timeGetTime counts milliseconds
   from a monotonic clock, and timeBeginPeriod has nothing to set here. Form1 declares both with
   VB Long (64-bit) arguments and results. Built by src/SoundandDirectX.vbproj as libwinmm.so. */
#include <stdint.h>
#include <time.h>

int64_t timeGetTime(void)
{
    struct timespec now;
    clock_gettime(CLOCK_MONOTONIC, &now);
    return (int64_t)now.tv_sec * 1000 + now.tv_nsec / 1000000;
}

int64_t timeBeginPeriod(int64_t period)
{
    return 0;
}
