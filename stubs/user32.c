/* Stand-in for the part of Windows' user32 that the viewer calls: SystemParametersInfoA.
   There is no desktop wallpaper to set here, so it prints the action and the image path it is
   handed and reports success. Built as libuser32.so beside RetinaViewer.exe, where Mono finds it. */
#include <stdio.h>

int SystemParametersInfoA(int action, int param, const char *value, int winIni)
{
    printf("SystemParametersInfoA %d %s\n", action, value ? value : "");
    fflush(stdout);
    return 1;
}
