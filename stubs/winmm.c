/* Stand-in for the Windows winmm.dll calls that Form1 declares: timeGetTime counts milliseconds
   from a monotonic clock in 32 bits, and timeBeginPeriod has nothing to set here. Form1 declares
   both with VB Integer (32-bit) arguments and results, as winmm's DWORD and UINT.
   Built by src/SoundandDirectX.vbproj as libwinmm.so. */
#include <stdint.h>
#include <time.h>

uint32_t timeGetTime(void)
{
    struct timespec now;
    clock_gettime(CLOCK_MONOTONIC, &now);
    return (uint32_t)((uint64_t)now.tv_sec * 1000 + now.tv_nsec / 1000000);
}

uint32_t timeBeginPeriod(uint32_t period)
{
    return 0;
}
