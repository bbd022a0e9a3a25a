/* Stand-in for Windows's user32.dll, built as libuser32.so beside WallPaper.exe, where Mono looks
 * for it. There is no Windows desktop here: SystemParametersInfoA writes each request (action,
 * the picture's path, flags) as one line on standard output and answers success. */
#include <stdio.h>

int SystemParametersInfoA(unsigned int action, unsigned int param, const char *path, unsigned int flags)
{
    printf("SystemParametersInfoA %u %s %u\n", action, path ? path : "(null)", flags);
    fflush(stdout);
    return 1;
}
