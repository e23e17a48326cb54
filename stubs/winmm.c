/* Stand-in for the recording device behind winmm.dll's mciSendStringA (Windows only). Built as
   libwinmm.so beside ObsaTix.exe, it answers the commands the program sends: open ... alias A,
   set A ..., record A (the time is noted), save A <path> (a WAV file of silence, 8 kHz mono
   8-bit, as long as the recording lasted) and close A. It returns 0 for those, nonzero otherwise. */
#define _GNU_SOURCE
#include <stdio.h>
#include <string.h>
#include <strings.h>
#include <time.h>

static char alias[64];
static double started = -1; /* when "record" came, in seconds; -1 while not recording */

static double now(void)
{
    struct timespec t;
    clock_gettime(CLOCK_MONOTONIC, &t);
    return t.tv_sec + t.tv_nsec / 1e9;
}

static void put32(unsigned char *p, unsigned v)
{
    p[0] = v; p[1] = v >> 8; p[2] = v >> 16; p[3] = v >> 24;
}

static int save(const char *file)
{
    char path[1024];
    unsigned samples = started < 0 ? 0 : (unsigned)((now() - started) * 8000);
    unsigned char header[44] = "RIFF....WAVEfmt \x10\0\0\0\x01\0\x01\0....\0\0\0\0\x01\0\x08\0data";
    FILE *f;
    if (strlen(file) >= sizeof path)
        return 1;
    strcpy(path, file);
    for (char *c = path; *c; c++)
        if (*c == '\\')
            *c = '/';
    if (!(f = fopen(path, "wb")))
        return 1;
    put32(header + 4, 36 + samples);
    put32(header + 24, 8000); /* samples a second */
    put32(header + 28, 8000); /* bytes a second */
    put32(header + 40, samples);
    fwrite(header, 1, sizeof header, f);
    while (samples--)
        fputc(0x80, f); /* silence in 8-bit PCM */
    return fclose(f) != 0;
}

int mciSendStringA(const char *command, char *returned, int length, int callback)
{
    char verb[16] = "", name[64] = "", arg[1024] = "", rest[64] = "";
    sscanf(command, "%15s %63s %1023s", verb, name, arg);
    if (!strcasecmp(verb, "open")) {
        const char *a = strcasestr(command, " alias ");
        if (alias[0] || !a || sscanf(a + 7, "%63s", rest) != 1)
            return 1;
        strcpy(alias, rest);
        return 0;
    }
    if (!alias[0] || strcasecmp(name, alias))
        return 1;
    if (!strcasecmp(verb, "set"))
        return 0;
    if (!strcasecmp(verb, "record")) {
        started = now();
        return 0;
    }
    if (!strcasecmp(verb, "save"))
        return arg[0] ? save(arg) : 1;
    if (!strcasecmp(verb, "close")) {
        alias[0] = 0;
        started = -1;
        return 0;
    }
    return 1;
}
