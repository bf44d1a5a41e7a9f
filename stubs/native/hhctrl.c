/* Stand-in for hhctrl.ocx, the HTML help viewer: HtmlHelpA shows no help, it prints the command and
 * the help file's path on standard error and returns 0. */
#include <stdio.h>

int HtmlHelpA(int hwnd, const char *path, int command, int data)
{
    fprintf(stderr, "HtmlHelpA %d %s\n", command, path ? path : "");
    return 0;
}
