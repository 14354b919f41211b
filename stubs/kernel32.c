/* Stand-in for Windows' kernel32 GetTickCount (FrmMain.GetUpTime): the milliseconds since the
   machine started, as an unsigned 32-bit count that wraps like Windows' own. */
#include <stdint.h>
#include <time.h>

uint32_t GetTickCount(void)
{
    struct timespec ts;
    clock_gettime(CLOCK_BOOTTIME, &ts);
    return (uint32_t)((uint64_t)ts.tv_sec * 1000 + ts.tv_nsec / 1000000);
}
