/* Stands in for the Windows user32 library under Mono on Linux: the two calls the program makes,
   LoadKeyboardLayoutA (the keyboard layout switch) and SystemParametersInfo (the desktop
   wallpaper). Neither changes anything here; each reports on standard error what it was asked. */
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <sys/stat.h>

/* VB: LoadKeyboardLayout Lib "user32" Alias "LoadKeyboardLayoutA" (String, Integer) As Long.
   Returns the layout id given (e.g. "00000429") as the handle, never zero. */
int64_t LoadKeyboardLayoutA(const char *klid, int32_t flags)
{
    int64_t id = klid ? (int64_t)strtoll(klid, NULL, 16) : 0;
    fprintf(stderr, "user32: keyboard layout %s requested (flags %d)\n", klid ? klid : "(none)", (int)flags);
    return id != 0 ? id : 1;
}

/* VB: SystemParametersInfo(Integer, Integer, String, Integer) As Integer.
   Action 20 (set desk wallpaper) succeeds when the file it names exists and is not empty; any
   other action is not supported. The program's Windows path is read and reported with single
   slashes, the form MONO_IOMAP wrote the file under. */
int32_t SystemParametersInfo(int32_t action, int32_t param, const char *value, int32_t winIni)
{
    if (action == 20) {
        const char *p = value ? value : "";
        char path[4096];
        size_t n = 0;
        struct stat st;
        for (; *p && n < sizeof path - 1; p++) {
            char c = *p == '\\' ? '/' : *p;
            if (c != '/' || n == 0 || path[n - 1] != '/') path[n++] = c;
        }
        path[n] = 0;
        if (stat(path, &st) == 0 && S_ISREG(st.st_mode) && st.st_size > 0) {
            fprintf(stderr, "user32: desktop wallpaper set to %s\n", path);
            return 1;
        }
        fprintf(stderr, "user32: desktop wallpaper not set, no picture at %s\n", path);
        return 0;
    }
    fprintf(stderr, "user32: SystemParametersInfo action %d not supported\n", (int)action);
    return 0;
}
