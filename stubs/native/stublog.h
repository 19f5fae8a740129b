/* Shared by the native stand-ins: writes one line of what a stand-in received, on standard error
   or, when QUATAREL_STUB_LOG names a file, appended to that file. */
#include <stdio.h>
#include <stdlib.h>

static void stub_log(const char *line)
{
    const char *path = getenv("QUATAREL_STUB_LOG");
    FILE *out = path && *path ? fopen(path, "a") : NULL;
    fprintf(out ? out : stderr, "%s\n", line);
    if (out) fclose(out);
}
