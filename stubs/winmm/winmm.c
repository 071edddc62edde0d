/* Stand-in for the two Windows DLL functions that Form2_5 declares: winmm.dll's mciSendStringA
 * and kernel32's GetShortPathNameA. App.config maps both DLL names here with Mono's dllmap.
 * mciSendStringA understands the four commands Form2_5 sends to a waveaudio device (open new type
 * waveaudio alias A, record A, save A PATH, close A). Its microphone is silent: save writes a PCM
 * WAV file holding silence for the time between record and save. */
#include <stdio.h>
#include <string.h>
#include <strings.h>
#include <time.h>

#define MCIERR_INVALID_DEVICE_NAME 263
#define MCIERR_UNRECOGNIZED_COMMAND 261
#define MCIERR_FILE_NOT_SAVED 286
#define SAMPLE_RATE 11025

static char alias[128];
static int is_open;
static struct timespec record_start;
static int recording;

static double seconds_since(struct timespec start)
{
    struct timespec now;
    clock_gettime(CLOCK_MONOTONIC, &now);
    return (now.tv_sec - start.tv_sec) + (now.tv_nsec - start.tv_nsec) / 1e9;
}

static void put32(FILE *file, unsigned value)
{
    unsigned char bytes[4] = {value, value >> 8, value >> 16, value >> 24};
    fwrite(bytes, 1, 4, file);
}

static void put16(FILE *file, unsigned value)
{
    unsigned char bytes[2] = {value, value >> 8};
    fwrite(bytes, 1, 2, file);
}

/* 8-bit mono PCM, where silence is the middle value 128. */
static int save_wav(const char *path, double seconds)
{
    char name[4096];
    size_t i;
    for (i = 0; path[i] && i < sizeof name - 1; i++)
        name[i] = path[i] == '\\' ? '/' : path[i];
    name[i] = 0;
    FILE *file = fopen(name, "wb");
    if (!file)
        return MCIERR_FILE_NOT_SAVED;
    unsigned samples = (unsigned)(seconds * SAMPLE_RATE);
    fwrite("RIFF", 1, 4, file);
    put32(file, 36 + samples);
    fwrite("WAVEfmt ", 1, 8, file);
    put32(file, 16);
    put16(file, 1);
    put16(file, 1);
    put32(file, SAMPLE_RATE);
    put32(file, SAMPLE_RATE);
    put16(file, 1);
    put16(file, 8);
    fwrite("data", 1, 4, file);
    put32(file, samples);
    for (unsigned n = 0; n < samples; n++)
        fputc(128, file);
    return fclose(file) == 0 ? 0 : MCIERR_FILE_NOT_SAVED;
}

int mciSendStringA(const char *command, char *return_string, int return_length, int callback)
{
    char verb[32] = "", device[128] = "";
    int used = 0;
    (void)callback;
    if (return_string && return_length > 0)
        return_string[0] = 0;
    if (sscanf(command, "%31s %127s %n", verb, device, &used) < 2)
        return MCIERR_UNRECOGNIZED_COMMAND;
    if (!strcasecmp(verb, "open")) {
        char type_word[32], type[32], alias_word[32], name[128];
        if (strcasecmp(device, "new")
            || sscanf(command + used, "%31s %31s %31s %127s", type_word, type, alias_word, name) != 4
            || strcasecmp(type_word, "type") || strcasecmp(type, "waveaudio") || strcasecmp(alias_word, "alias"))
            return MCIERR_UNRECOGNIZED_COMMAND;
        strcpy(alias, name);
        is_open = 1;
        recording = 0;
        return 0;
    }
    if (!is_open || strcasecmp(device, alias))
        return MCIERR_INVALID_DEVICE_NAME;
    if (!strcasecmp(verb, "record")) {
        clock_gettime(CLOCK_MONOTONIC, &record_start);
        recording = 1;
        return 0;
    }
    if (!strcasecmp(verb, "save") && command[used])
        return save_wav(command + used, recording ? seconds_since(record_start) : 0);
    if (!strcasecmp(verb, "close")) {
        is_open = 0;
        return 0;
    }
    return MCIERR_UNRECOGNIZED_COMMAND;
}

/* Linux has no short names: the path is its own short form. As on Windows, the length copied is
 * returned, or the buffer size needed when the buffer is too small. */
unsigned GetShortPathNameA(const char *long_path, char *short_path, unsigned buffer_length)
{
    size_t length = strlen(long_path);
    if (length >= buffer_length)
        return length + 1;
    memcpy(short_path, long_path, length + 1);
    return length;
}
