/* A plain stand-in for hhctrl.ocx, Windows' HTML Help viewer, which can't be had here.
 * src/MouseClick.vbproj builds it, where the OS is not Windows, into the output folder as
 * libhhctrl.ocx.so, the name under which Mono looks for hhctrl.ocx beside the assembly.
 * It shows no help: it names the help file and the command on stderr. */
#include <stdio.h>

/* Returns a nonzero handle where the help file can be opened, else 0, as the real one does on
 * failure. The path's backslashes are turned into slashes first. */
int HtmlHelpA(int hwndCaller, const char *pszFile, int uCommand, int dwData)
{
    char path[4096];
    char *p;
    FILE *file;

    snprintf(path, sizeof path, "%s", pszFile ? pszFile : "");
    for (p = path; *p; p++)
        if (*p == '\\')
            *p = '/';
    file = fopen(path, "rb");
    if (!file)
        return 0;
    fclose(file);
    fprintf(stderr, "hhctrl stand-in: help file %s, command %d\n", path, uCommand);
    return 1;
}
