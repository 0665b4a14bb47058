/* Stands in for the Windows user32 library under Mono on Linux: the two calls the program makes,
   LoadKeyboardLayoutA (the keyboard layout switch) and SystemParametersInfo (the desktop
   wallpaper). Neither changes anything here; each reports on standard error what it was asked. */
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>

/* VB: LoadKeyboardLayout Lib "user32" Alias "LoadKeyboardLayoutA" (String, Long) As Long.
   Returns the layout id given (e.g. "00000429") as the handle, never zero. */
int64_t LoadKeyboardLayoutA(const char *klid, int64_t flags)
{
    int64_t id = klid ? (int64_t)strtoll(klid, NULL, 16) : 0;
    fprintf(stderr, "user32: keyboard layout %s requested (flags %lld)\n", klid ? klid : "(none)", (long long)flags);
    return id != 0 ? id : 1;
}

/* VB: SystemParametersInfo(Integer, Integer, String, Integer) As Integer.
   Action 20 (set desk wallpaper) succeeds; any other action is not supported. The program's
   Windows path is reported with single slashes, the form MONO_IOMAP wrote the file under. */
int32_t SystemParametersInfo(int32_t action, int32_t param, const char *value, int32_t winIni)
{
    if (action == 20) {
        const char *p = value ? value : "(none)";
        char prev = 0;
        fputs("user32: desktop wallpaper set to ", stderr);
        for (; *p; p++) {
            char c = *p == '\\' ? '/' : *p;
            if (c != '/' || prev != '/') fputc(c, stderr);
            prev = c;
        }
        fputc('\n', stderr);
        return 1;
    }
    fprintf(stderr, "user32: SystemParametersInfo action %d not supported\n", (int)action);
    return 0;
}
