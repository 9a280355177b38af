/* Stand-in for the Windows sound API winmm.dll (not to be had here), built to libwinmm.so.
   PlaySound prints the name of the file it was asked to play, and appends it to the file that
   WINMM_PLAYED names, when it names one. */
#include <stdio.h>
#include <stdlib.h>

int PlaySound(const char *name, int hmodule, int flags)
{
    const char *record = getenv("WINMM_PLAYED");
    FILE *f;
    printf("PlaySound %s\n", name);
    fflush(stdout);
    if (record && (f = fopen(record, "a"))) {
        fprintf(f, "%s\n", name);
        fclose(f);
    }
    return 1;
}
