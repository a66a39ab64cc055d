/*
 * Stand-in for the Windows shell: ShellExecuteA (shell32.dll) and GetDesktopWindow (user32),
 * which ModuloMain declares and frmHelpElenco0 calls to open Spettri-NTC.xls. Windows and Excel
 * are not to be had here, so nothing is opened: ShellExecuteA only answers with the codes that
 * Windows gives, 2 (file not found) when the file is missing and a value above 32 when it exists.
 * The program's Mono <dllmap> (App.config) points both DLLs at this library.
 */
#include <string.h>
#include <unistd.h>

#define SE_ERR_FNF 2
#define SE_OK 33

int GetDesktopWindow(void)
{
    return 0;
}

int ShellExecuteA(int hwnd, const char *operation, const char *file, const char *parameters,
                  const char *directory, int show_command)
{
    char path[4096];
    size_t i;

    (void)hwnd; (void)operation; (void)parameters; (void)directory; (void)show_command;
    if (file == NULL || strlen(file) >= sizeof path)
        return SE_ERR_FNF;
    /* The program builds Windows paths: read "\" as "/". */
    for (i = 0; file[i] != '\0'; i++)
        path[i] = file[i] == '\\' ? '/' : file[i];
    path[i] = '\0';
    return access(path, F_OK) == 0 ? SE_OK : SE_ERR_FNF;
}
