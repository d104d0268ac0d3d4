/*
 * Stand-in for the two Windows DLL functions that Reloada declares and that Mono on Linux cannot
 * load: kernel32 GetPrivateProfileString (cIni.IniReadValue, used by the QuickLOAD .dat import)
 * and user32 LockWindowUpdate (mUtils.einfrieren). Mono maps both DLL names to this library by
 * the dllmap entries in src/App.config; the README's build command compiles it with gcc.
 */
#include <ctype.h>
#include <stdio.h>
#include <string.h>
#include <strings.h>

/* X11 has no counterpart to locking a window's redraw, so this only reports success. */
int LockWindowUpdate(void *hWndLock)
{
    (void)hWndLock;
    return 1;
}

static char *trim(char *s)
{
    char *end;
    while (isspace((unsigned char)*s))
        s++;
    end = s + strlen(s);
    while (end > s && isspace((unsigned char)end[-1]))
        *--end = '\0';
    return s;
}

static int copy_out(const char *value, char *ret, int size)
{
    int len;
    if (ret == NULL || size <= 0)
        return 0;
    len = value ? (int)strlen(value) : 0;
    if (len > size - 1)
        len = size - 1;
    if (len > 0)
        memcpy(ret, value, (size_t)len);
    ret[len] = '\0';
    return len;
}

/*
 * Reads the value of key in section of an INI file, both names compared without regard to case.
 * The default is returned when the file, the section or the key is missing. The value is cut to
 * the buffer's size (less the terminating zero); the length copied is returned.
 */
int GetPrivateProfileString(const char *section, const char *key, const char *def,
                            char *ret, int size, const char *path)
{
    char line[4096];
    int in_section = 0;
    FILE *f;

    if (section == NULL || key == NULL || path == NULL || (f = fopen(path, "r")) == NULL)
        return copy_out(def, ret, size);

    while (fgets(line, sizeof line, f) != NULL) {
        char *s = trim(line);
        char *eq;
        if (*s == '[') {
            char *close = strchr(s, ']');
            if (close != NULL) {
                *close = '\0';
                in_section = strcasecmp(trim(s + 1), section) == 0;
            }
            continue;
        }
        if (!in_section || *s == ';' || (eq = strchr(s, '=')) == NULL)
            continue;
        *eq = '\0';
        if (strcasecmp(trim(s), key) == 0) {
            fclose(f);
            return copy_out(trim(eq + 1), ret, size);
        }
    }
    fclose(f);
    return copy_out(def, ret, size);
}
