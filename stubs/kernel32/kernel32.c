/* Stand-in for the CopyFileA of Windows' kernel32, built with the programs into libkernel32.so in the
   program folder, where Mono finds it for frmOvdim's Declare ... Lib "kernel32". It copies a file as
   Windows does: "\" separates folders, the letter case of a name does not matter, and a last argument
   of 0 overwrites the destination. It answers 1 when the file was copied, else 0. */
#include <dirent.h>
#include <stdio.h>
#include <string.h>
#include <strings.h>
#include <sys/stat.h>

/* This machine's path for a Windows one: each name that does not exist as written takes the name in
   its folder that differs from it only in letter case. */
static void resolve(const char *windowsPath, char *out, size_t size)
{
    char path[4096], *save = NULL;
    struct stat st;
    int absolute;

    snprintf(path, sizeof path, "%s", windowsPath);
    for (char *p = path; *p; p++)
        if (*p == '\\')
            *p = '/';
    absolute = path[0] == '/';
    out[0] = '\0';
    for (char *name = strtok_r(path, "/", &save); name; name = strtok_r(NULL, "/", &save)) {
        char folder[4096];
        size_t len = strlen(out);
        DIR *dir;
        struct dirent *entry;

        snprintf(folder, sizeof folder, "%s", len ? out : (absolute ? "/" : "."));
        snprintf(out + len, size - len, "%s%s", (len || absolute) ? "/" : "", name);
        if (stat(out, &st) == 0 || (dir = opendir(folder)) == NULL)
            continue;
        while ((entry = readdir(dir)) != NULL) {
            if (strcasecmp(entry->d_name, name) == 0) {
                snprintf(out + len, size - len, "%s%s", (len || absolute) ? "/" : "", entry->d_name);
                break;
            }
        }
        closedir(dir);
    }
}

int CopyFileA(const char *existingFileName, const char *newFileName, int failIfExists)
{
    char source[4096], destination[4096], buffer[65536];
    struct stat st;
    FILE *in, *out;
    size_t n;
    int ok = 1;

    resolve(existingFileName, source, sizeof source);
    resolve(newFileName, destination, sizeof destination);
    if (failIfExists && stat(destination, &st) == 0)
        return 0;
    if ((in = fopen(source, "rb")) == NULL)
        return 0;
    if ((out = fopen(destination, "wb")) == NULL) {
        fclose(in);
        return 0;
    }
    while ((n = fread(buffer, 1, sizeof buffer, in)) > 0) {
        if (fwrite(buffer, 1, n, out) != n) {
            ok = 0;
            break;
        }
    }
    fclose(in);
    if (fclose(out) != 0)
        ok = 0;
    return ok;
}
