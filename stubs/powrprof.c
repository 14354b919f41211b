/* Stand-in for Windows' powrprof.dll SetSuspendState (FrmMain.Sleep): it suspends nothing,
   records the call and its three flags (in the file that STUB_LOG names, else on stderr) and
   returns success. */
#include <stdio.h>
#include <stdlib.h>

int SetSuspendState(int hibernate, int force_critical, int disable_wake_event)
{
    const char *path = getenv("STUB_LOG");
    FILE *log = path ? fopen(path, "a") : stderr;
    if (log) {
        fprintf(log, "SetSuspendState %d %d %d\n", hibernate, force_critical, disable_wake_event);
        if (log != stderr)
            fclose(log);
    }
    return 1;
}
