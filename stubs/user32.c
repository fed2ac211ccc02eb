/* Stand-in for Windows' user32: SystemParametersInfo succeeds when the image file opens. */
#include <stdio.h>

int SystemParametersInfo(int uAction, int uParam, const char *lpvParam, int fuWinIni)
{
    FILE *f = fopen(lpvParam, "rb");
    return f && !fclose(f);
}
