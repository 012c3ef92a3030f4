/* Stand-in for winmm.dll, a Windows DLL that cannot be had here: only mciSendString, built into
   libwinmm.so, which Mono loads for DllImport("winmm.dll"). It plays no sound, but keeps each
   alias's file and mode and answers the program's command strings with MCI's error numbers. */
#include <stdio.h>
#include <string.h>

#define MCIERR_UNRECOGNIZED_COMMAND 261
#define MCIERR_INVALID_DEVICE_NAME 263
#define MCIERR_OUT_OF_MEMORY 264
#define MCIERR_FILE_NOT_FOUND 275
#define MCIERR_DUPLICATE_ALIAS 289
#define ALIASES 8

static struct { char name[64]; char file[1024]; const char *mode; } devices[ALIASES];

/* Each command that needs only an alias, with the mode it leaves; close forgets the alias. */
static const char *verbs[][2] = {
    {"play", "playing"}, {"pause", "paused"}, {"resume", "playing"}, {"stop", "stopped"}, {"close", NULL}};
#define VERBS (sizeof verbs / sizeof verbs[0])

static int find(const char *name)
{
    for (int i = 0; i < ALIASES; i++)
        if (devices[i].mode && strcmp(devices[i].name, name) == 0)
            return i;
    return -1;
}

int mciSendString(const char *command, char *buffer, int bufferSize, void *hwndCallback)
{
    char verb[16], name[64], file[1024], rest[16];
    int n, i;
    size_t v;
    FILE *f;

    if (sscanf(command, "open \"%1023[^\"]\" alias %63s", file, name) == 2) {
        if (find(name) >= 0)
            return MCIERR_DUPLICATE_ALIAS;
        if (!(f = fopen(file, "rb")))
            return MCIERR_FILE_NOT_FOUND;
        fclose(f);
        for (i = 0; i < ALIASES && devices[i].mode; i++)
            ;
        if (i == ALIASES)
            return MCIERR_OUT_OF_MEMORY;
        strcpy(devices[i].name, name);
        strcpy(devices[i].file, file);
        devices[i].mode = "stopped";
        return 0;
    }

    n = sscanf(command, "%15s %63s %15s", verb, name, rest);
    if (n == 3 && strcmp(verb, "status") == 0 && strcmp(rest, "mode") == 0) {
        if ((i = find(name)) < 0)
            return MCIERR_INVALID_DEVICE_NAME;
        if (buffer && bufferSize > 0)
            snprintf(buffer, bufferSize, "%s", devices[i].mode);
        return 0;
    }
    for (v = 0; v < VERBS && strcmp(verb, verbs[v][0]) != 0; v++)
        ;
    if (n != 2 || v == VERBS)
        return MCIERR_UNRECOGNIZED_COMMAND;
    if ((i = find(name)) < 0)
        return MCIERR_INVALID_DEVICE_NAME;
    devices[i].mode = verbs[v][1];
    return 0;
}
