/* Stand-in for the Windows DLL functions that the program's Declare statements call, which Mono
 * does not have: kernel32 CreateFileA, ReadFile, WriteFile, CloseHandle (clsINICtrl),
 * GetPrivateProfileStringA, WritePrivateProfileStringA (INI_IOSub1) and comdlg32
 * GetOpenFileNameA, GetSaveFileNameA, CommDlgExtendedError (Win_API). They work on the Linux file
 * system; backslashes in paths become slashes, and relative paths start from the current folder.
 * The dialogs have no window: they answer with the path in the environment variable
 * LANNEVIO_FILE_DIALOG_PATH, and as Cancel when it is unset or empty.
 * Each exe's .config names this library to Mono with <dllmap>; build/Win32Stub.targets builds it:
 *   gcc -shared -fPIC -O2 -o libwin32stub.so win32stub.c
 * Widths follow the Declares: VB Integer is int, and Strings are ANSI (UTF-8 under Mono). */
#include <fcntl.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <ctype.h>
#include <unistd.h>

static char *unix_path(const char *path)
{
    char *s = strdup(path ? path : ""), *c;
    for (c = s; *c; c++)
        if (*c == '\\') *c = '/';
    return s;
}

/* ---- kernel32 files: a handle is the file descriptor, INVALID_HANDLE_VALUE is -1 ---- */

int CreateFileA(const char *name, unsigned access, int share, int security, int disposition,
                int flags, int templ)
{
    /* CREATE_NEW 1, CREATE_ALWAYS 2, OPEN_EXISTING 3, OPEN_ALWAYS 4, TRUNCATE_EXISTING 5 */
    static const int how[] = { 0, O_CREAT | O_EXCL, O_CREAT | O_TRUNC, 0, O_CREAT, O_TRUNC };
    int mode = (access & 0x40000000u) ? ((access & 0x80000000u) ? O_RDWR : O_WRONLY) : O_RDONLY;
    char *path;
    int fd;

    if (disposition < 1 || disposition > 5) return -1;
    path = unix_path(name);
    fd = open(path, mode | how[disposition], 0666);
    free(path);
    return fd;
}

int ReadFile(int file, unsigned char *buffer, int count, int *done, int overlapped)
{
    int total = 0, n = 0;
    while (total < count && (n = read(file, buffer + total, count - total)) > 0) total += n;
    if (done) *done = total;
    return n >= 0;
}

int WriteFile(int file, const unsigned char *buffer, int count, int *done, int overlapped)
{
    int total = 0, n = 0;
    while (total < count && (n = write(file, buffer + total, count - total)) > 0) total += n;
    if (done) *done = total;
    return n >= 0;
}

/* A handle is never one of the standard streams 0 to 2, so the 0 that the code keeps for a
 * closed handle fails here, as a null handle does on Windows. */
int CloseHandle(int handle)
{
    return handle > 2 && close(handle) == 0;
}

/* ---- kernel32 profile (INI) files: sections and keys match ignoring case ---- */

static char *read_all(const char *file, long *len)
{
    char *path = unix_path(file), *text;
    FILE *f = fopen(path, "rb");
    long n = 0;

    free(path);
    if (f && fseek(f, 0, SEEK_END) == 0) n = ftell(f);
    if (n < 0) n = 0;
    text = malloc(n + 1);
    if (f) {
        rewind(f);
        n = fread(text, 1, n, f);
        fclose(f);
    }
    text[n] = 0;
    *len = n;
    return text;
}

static void trim(const char **s, const char **e)
{
    while (*s < *e && isspace((unsigned char)**s)) (*s)++;
    while (*e > *s && isspace((unsigned char)(*e)[-1])) (*e)--;
}

static int same(const char *s, const char *e, const char *name)
{
    return (size_t)(e - s) == strlen(name) && strncasecmp(s, name, e - s) == 0;
}

/* Appends one name to a list of null-terminated names ending in a second null. A list that does
 * not fit is cut, ends in two nulls, and *used becomes -1. */
static void add_name(char *list, int size, int *used, const char *s, const char *e)
{
    int n = e - s;
    if (!list || *used < 0) return;
    if (*used + n + 2 > size) {
        if (size - 2 > *used) memcpy(list + *used, s, size - 2 - *used);
        if (size >= 2) list[size - 2] = list[size - 1] = 0;
        *used = -1;
        return;
    }
    memcpy(list + *used, s, n);
    *used += n;
    list[(*used)++] = 0;
    list[*used] = 0;
}

/* Where a section and key stand: offsets of the section's first line (-1 if none), the point
 * after its last non-blank line, the next section's line, and the key's line and the line after
 * it; the value's text. With section or key null, the names at that level go to the list. */
struct place { long section, insert, next, key, after; const char *value, *value_end; };

static void find(const char *text, long len, const char *section, const char *key,
                 struct place *at, char *list, int size, int *used)
{
    const char *line, *end = text + len, *eol, *next, *s, *e, *c;
    int inside = 0;

    at->section = at->key = -1;
    at->insert = at->next = len;
    for (line = text; line < end; line = next) {
        eol = memchr(line, '\n', end - line);
        next = eol ? eol + 1 : end;
        s = line;
        e = eol ? eol : end;
        trim(&s, &e);
        if (s < e && *s == '[') {
            c = memchr(s, ']', e - s);
            e = c ? c : e;
            s++;
            trim(&s, &e);
            if (inside) at->next = line - text;
            inside = 0;
            if (!section) add_name(list, size, used, s, e);
            else if (at->section < 0 && same(s, e, section)) {
                inside = 1;
                at->section = line - text;
                at->insert = next - text;
            }
            continue;
        }
        if (!inside || s == e) continue;
        at->insert = next - text;
        c = memchr(s, '=', e - s);
        if (!key) {
            const char *k = c ? c : e;
            trim(&s, &k);
            add_name(list, size, used, s, k);
        } else if (c && at->key < 0) {
            const char *k = c;
            trim(&s, &k);
            if (!same(s, k, key)) continue;
            at->key = line - text;
            at->after = next - text;
            at->value = c + 1;
            at->value_end = e;
            trim(&at->value, &at->value_end);
        }
    }
}

int GetPrivateProfileStringA(const char *section, const char *key, const char *deflt,
                             char *buffer, int size, const char *file)
{
    long len;
    char *text;
    const char *s, *e;
    struct place at;
    int used = 0, n;

    if (!buffer || size <= 0) return 0;
    text = read_all(file, &len);
    buffer[0] = 0;
    find(text, len, section, key, &at, buffer, size, &used);
    if (!section || !key) {
        free(text);
        return used < 0 ? size - 2 : used;
    }
    if (at.key >= 0) {
        s = at.value;
        e = at.value_end;
        if (e - s >= 2 && (*s == '"' || *s == '\'') && e[-1] == *s) s++, e--;
    } else {
        s = deflt ? deflt : "";
        e = s + strlen(s);
        while (e > s && e[-1] == ' ') e--;
    }
    n = e - s < size - 1 ? e - s : size - 1;
    memcpy(buffer, s, n);
    buffer[n] = 0;
    free(text);
    return n;
}

/* A null key deletes the section, a null value deletes the key; a missing file, section or key is
 * created. */
int WritePrivateProfileStringA(const char *section, const char *key, const char *value,
                               const char *file)
{
    long len, cut, resume;
    char *text, *path;
    const char *gap;
    struct place at;
    FILE *f;

    if (!section) return 0;
    text = read_all(file, &len);
    find(text, len, section, key, &at, NULL, 0, NULL);
    gap = len > 0 && text[len - 1] != '\n' ? "\r\n" : "";
    if (!key || !value) {
        cut = key ? at.key : at.section;
        resume = key ? at.after : at.next;
        if (cut < 0) {
            free(text);
            return 1;
        }
        gap = "";
    } else if (at.key >= 0) {
        cut = at.key;
        resume = at.after;
        gap = "";
    } else {
        cut = resume = at.section >= 0 ? at.insert : len;
        if (cut < len) gap = "";
    }
    path = unix_path(file);
    f = fopen(path, "wb");
    free(path);
    if (!f) {
        free(text);
        return 0;
    }
    fwrite(text, 1, cut, f);
    fputs(gap, f);
    if (key && value) {
        if (at.section < 0) fprintf(f, "[%s]\r\n", section);
        fprintf(f, "%s=%s\r\n", key, value);
    }
    fwrite(text + resume, 1, len - resume, f);
    free(text);
    return fclose(f) == 0;
}

/* ---- comdlg32: the OPENFILENAME layout of Win_API.OpenFilename (Integer fields, ANSI strings) */

typedef struct {
    int lStructSize, hwndOwner, hInstance;
    char *lpstrFilter, *lpstrCustomFilter;
    int nMaxCustFilter, nFilterIndex;
    char *lpstrFile;
    int nMaxFile;
    char *lpstrFileTitle;
    int nMaxFileTitle;
    char *lpstrInitialDir, *lpstrTitle;
    int Flags;
    short nFileOffset, nFileExtension;
    char *lpstrDefExt;
    int lCustData, lpfnHook;
    char *lpTemplateName;
} OPENFILENAMEA;

static int dialog_error;

static int answer_dialog(OPENFILENAMEA *ofn)
{
    const char *chosen = getenv("LANNEVIO_FILE_DIALOG_PATH"), *name, *c, *dot;
    size_t n;

    dialog_error = 0;
    if (!chosen || !*chosen) return 0;
    n = strlen(chosen);
    if (!ofn->lpstrFile || n + 1 > (size_t)ofn->nMaxFile) {
        dialog_error = 0x3003; /* FNERR_BUFFERTOOSMALL */
        return 0;
    }
    memcpy(ofn->lpstrFile, chosen, n + 1);
    for (name = c = chosen; *c; c++)
        if (*c == '/' || *c == '\\') name = c + 1;
    dot = strrchr(name, '.');
    ofn->nFileOffset = name - chosen;
    ofn->nFileExtension = dot ? dot + 1 - chosen : (int)n;
    if (ofn->lpstrFileTitle && ofn->nMaxFileTitle > 0)
        snprintf(ofn->lpstrFileTitle, ofn->nMaxFileTitle, "%s", name);
    return 1;
}

int GetOpenFileNameA(OPENFILENAMEA *ofn) { return answer_dialog(ofn); }

int GetSaveFileNameA(OPENFILENAMEA *ofn) { return answer_dialog(ofn); }

int CommDlgExtendedError(void) { return dialog_error; }
