/* Stand-in for shell32.dll's SHAddToRecentDocs: the shell's list of recent documents is the plain
 * text file ~/.recent-documents, one path a line. */
#include <stdio.h>
#include <stdlib.h>

#define SHARD_PATHA 2

void SHAddToRecentDocs(unsigned int uFlags, const char *pv)
{
    char list[4096];
    const char *home = getenv("HOME");
    FILE *f;

    snprintf(list, sizeof list, "%s/.recent-documents", home ? home : ".");
    if (pv == NULL) {
        f = fopen(list, "w");
    } else if (uFlags == SHARD_PATHA) {
        f = fopen(list, "a");
        if (f)
            fprintf(f, "%s\n", pv);
    } else {
        return;
    }
    if (f)
        fclose(f);
}
