/* Stand-in for Windows' kernel32 GetTickCount64 (FrmMain.GetUpTime): the milliseconds since the
   machine started. */
#include <stdint.h>
#include <time.h>

uint64_t GetTickCount64(void)
{
    struct timespec ts;
    clock_gettime(CLOCK_BOOTTIME, &ts);
    return (uint64_t)ts.tv_sec * 1000 + ts.tv_nsec / 1000000;
}
