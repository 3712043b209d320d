/* Stand-in for winmm.dll's MCI (the CD tray), which Linux does not have: mciSendStringA reports
   each command on stderr and succeeds. Built as libwinmm.so, found through LD_LIBRARY_PATH. */
#include <stdio.h>

long long mciSendStringA(const char *command, const char *returnString, long long returnLength, long long callback)
{
    fprintf(stderr, "winmm: %s\n", command);
    return 0;
}
