/*
 * Plain stand-in for the HTML Help viewer (hhctrl.ocx), which can't be had here. The program's
 * HtmlHelp declaration reaches it under Mono through the dllmap in App.config; it prints which help
 * file and topic was asked for and the command, and shows nothing.
 */
#include <stdio.h>

int HtmlHelpA(int hwndCaller, const char *pszFile, int uCommand, int dwData)
{
    printf("HtmlHelp: %s (command %d)\n", pszFile ? pszFile : "", uCommand);
    fflush(stdout);
    return 0;
}
