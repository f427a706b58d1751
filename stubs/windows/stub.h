/* Stand-in for Windows DLLs under Mono: each function records its call on standard error (and in
   the file named by STUB_LOG, if set) and reports success. It never acts on this machine. */
#include <stdio.h>
#include <stdlib.h>
#include <stdarg.h>

static void record(const char *fmt, ...)
{
    va_list ap;
    const char *path = getenv("STUB_LOG");
    FILE *logs[2] = { stderr, path ? fopen(path, "a") : NULL };
    for (int i = 0; i < 2; i++) {
        if (!logs[i]) continue;
        va_start(ap, fmt);
        vfprintf(logs[i], fmt, ap);
        va_end(ap);
        fputc('\n', logs[i]);
    }
    if (logs[1]) fclose(logs[1]);
}
