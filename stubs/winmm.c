/* Stand-in for winmm.dll's MCI (the CD tray), which Linux does not have: mciSendStringA reports
   each command on stderr and succeeds. Built as libwinmm.so, found through LD_LIBRARY_PATH. */
#include <stdio.h>

int mciSendStringA(const char *command, const char *returnString, unsigned int returnLength, void *callback)
{
    fprintf(stderr, "winmm: %s\n", command);
    return 0;
}
