/*
 * Stand-in for the Windows multimedia library (winmm.dll), built as libwinmm.so beside the
 * program's exe, where Mono looks for "winmm.dll". It holds the one call the program makes,
 * mciSendString, and keeps the devices opened under an alias, but plays no sound: instead it
 * appends each command and its answer, as "<command> = <answer>", to winmm.log in the current
 * folder. The answers are 0 or the MCI error codes that Windows gives.
 */
#include <stdio.h>
#include <string.h>
#include <unistd.h>

#define MCIERR_UNRECOGNIZED_COMMAND 261
#define MCIERR_INVALID_DEVICE_NAME 263
#define MCIERR_FILE_NOT_FOUND 275
#define MCIERR_DUPLICATE_ALIAS 289
#define DEVICES 16

static char aliases[DEVICES][64];

static int find(const char *name)
{
    for (int i = 0; i < DEVICES; i++)
        if (strcmp(aliases[i], name) == 0)
            return i;
    return -1;
}

/* open "<file>" alias <name>: the file is a Windows path, so backslashes stand for slashes. */
static int open_device(const char *args)
{
    char file[1024], name[64];
    if (sscanf(args, " \"%1023[^\"]\" alias %63s", file, name) != 2)
        return MCIERR_UNRECOGNIZED_COMMAND;
    for (char *p = file; *p; p++)
        if (*p == '\\')
            *p = '/';
    if (access(file, R_OK) != 0)
        return MCIERR_FILE_NOT_FOUND;
    if (find(name) >= 0)
        return MCIERR_DUPLICATE_ALIAS;
    int slot = find("");
    if (slot < 0)
        return MCIERR_INVALID_DEVICE_NAME;
    strcpy(aliases[slot], name);
    return 0;
}

int mciSendString(const char *command, char *buffer, int bufferSize, void *hwndCallback)
{
    char verb[16] = "", name[64] = "";
    int answer = MCIERR_UNRECOGNIZED_COMMAND;
    int length = 0;
    sscanf(command, "%15s%n", verb, &length);
    if (strcmp(verb, "open") == 0) {
        answer = open_device(command + length);
    } else if (strcmp(verb, "play") == 0 || strcmp(verb, "stop") == 0 || strcmp(verb, "close") == 0) {
        sscanf(command + length, "%63s", name);
        int device = name[0] ? find(name) : -1;
        answer = device < 0 ? MCIERR_INVALID_DEVICE_NAME : 0;
        if (device >= 0 && strcmp(verb, "close") == 0)
            aliases[device][0] = '\0';
    }
    if (buffer && bufferSize > 0)
        buffer[0] = '\0';
    FILE *log = fopen("winmm.log", "a");
    if (log) {
        fprintf(log, "%s = %d\n", command, answer);
        fclose(log);
    }
    return answer;
}
