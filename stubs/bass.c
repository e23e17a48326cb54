/* Stand-in for the BASS audio library (bass.dll, Windows only, served by no registry). Built as
   libbass.so beside ObsaTix.exe, it plays no sound: it makes a stream only for a file that exists
   and writes to standard error what it plays and when it is freed. Only the functions the program
   calls. */
#include <stdio.h>
#include <string.h>
#include <unistd.h>

#define MAXSTREAMS 64

static int initialized;
static char streams[MAXSTREAMS][1024]; /* the file of each stream; its handle is its index + 1 */
static unsigned count;

int BASS_Init(int device, unsigned freq, unsigned flags, void *win, void *clsid)
{
    if (initialized)
        return 0;
    initialized = 1;
    return 1;
}

unsigned BASS_StreamCreateFile(int mem, const char *file, unsigned long long offset,
                               unsigned long long length, unsigned flags)
{
    char path[1024];
    if (!initialized || mem || count == MAXSTREAMS || strlen(file) >= sizeof path)
        return 0;
    strcpy(path, file);
    for (char *c = path; *c; c++)
        if (*c == '\\')
            *c = '/';
    if (access(path, R_OK) != 0)
        return 0;
    strcpy(streams[count], file);
    return ++count;
}

int BASS_ChannelPlay(unsigned handle, int restart)
{
    if (handle == 0 || handle > count)
        return 0;
    fprintf(stderr, "bass: playing %s\n", streams[handle - 1]);
    return 1;
}

int BASS_Free(void)
{
    if (!initialized)
        return 0;
    initialized = 0;
    count = 0;
    fprintf(stderr, "bass: free\n");
    return 1;
}
