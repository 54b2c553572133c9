/* Stand-in for the Windows shell's ShellExecuteA (shell32.dll), which this machine lacks: it opens
   nothing, and prints the operation and the file on standard output where that file exists.
   Build: gcc -shared -fPIC -o stubs/libshell32.so stubs/shell32.c */
#include <stdio.h>
#include <string.h>
#include <unistd.h>

void *ShellExecuteA(void *hwnd, const char *operation, const char *file, const char *parameters,
                    const char *directory, int show)
{
    char path[4096];
    char *c;

    if (file == NULL || strlen(file) >= sizeof path)
        return (void *)2;
    /* Windows takes "\" as a separator, so the file is looked for with "/" in its place. */
    strcpy(path, file);
    for (c = path; *c; c++)
        if (*c == '\\')
            *c = '/';
    if (access(path, F_OK) != 0)
        return (void *)2; /* ERROR_FILE_NOT_FOUND */
    printf("ShellExecute %s %s\n", operation ? operation : "open", file);
    fflush(stdout);
    return (void *)42; /* over 32: success */
}
