/* Stand-in for Windows' user32.dll LockWorkStation (FrmMain.LockPC): it locks nothing, records
   that a lock was asked for (in the file that STUB_LOG names, else on stderr) and returns success. */
#include <stdio.h>
#include <stdlib.h>

long long LockWorkStation(void)
{
    const char *path = getenv("STUB_LOG");
    FILE *log = path ? fopen(path, "a") : stderr;
    if (log) {
        fputs("LockWorkStation\n", log);
        if (log != stderr)
            fclose(log);
    }
    return 1;
}
