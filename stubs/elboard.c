/* Stand-in for the I/O board and its driver library (a Windows DLL that talks to the board over
 * its cable), built into libelboard.so for Module1's Lib "elboard" declarations.
 *
 * The board is a text file of key=value lines, named by the environment variable ELBOARD
 * (default elboard.txt in the working folder), read on every call. What the program sends is
 * written back to it (ddr, adce, out, pwm, duty, icp, eeprom<address>), keeping the lines that the
 * stand-in doesn't know; the world outside the board is played by editing it (in, adc<channel>,
 * icpduty, icpfreq). The board is plugged in while the file exists. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

#define MAXLINES 256

static char lines[MAXLINES][128];
static int count;
static int connected;

static const char *board(void)
{
    const char *path = getenv("ELBOARD");
    return path && *path ? path : "elboard.txt";
}

/* Reads the board file into lines; 0 when it is missing. */
static int load(void)
{
    FILE *f = fopen(board(), "r");
    count = 0;
    if (!f)
        return 0;
    while (count < MAXLINES && fgets(lines[count], sizeof lines[count], f))
        lines[count][strcspn(lines[count], "\r\n")] = 0, count++;
    fclose(f);
    return 1;
}

static int find(const char *key)
{
    size_t n = strlen(key);
    int i;
    for (i = 0; i < count; i++)
        if (!strncmp(lines[i], key, n) && lines[i][n] == '=')
            break;
    return i;
}

static double get(const char *key, double fallback)
{
    int i = find(key);
    return i < count ? atof(lines[i] + strlen(key) + 1) : fallback;
}

static void set(const char *key, int value)
{
    int i = find(key);
    FILE *f;
    if (i == MAXLINES)
        return;
    if (i == count)
        count++;
    snprintf(lines[i], sizeof lines[i], "%s=%d", key, value);
    f = fopen(board(), "w");
    if (!f)
        return;
    for (i = 0; i < count; i++)
        fprintf(f, "%s\n", lines[i]);
    fclose(f);
}

/* Connected since the last ComEL and still plugged in; loads the file. */
static int ready(void)
{
    return connected && load();
}

void ComEL(void)
{
    connected = load();
}

int config(int dev, int id, int x, int ddr, int adce)
{
    if (!ready())
        return 1;
    set("ddr", ddr);
    set("adce", adce);
    return 0;
}

int eeprom(int dev, int id, int address, int value)
{
    char key[32];
    if (!ready())
        return 1;
    snprintf(key, sizeof key, "eeprom%d", address);
    set(key, value);
    return 0;
}

/* Bit i is the level driven by the program (out) for an output pin (ddr bit 0), and the level
 * from outside (in) for the others. */
int getinportsab(int dev, int *status, int *value)
{
    int ddr;
    if (!ready()) {
        *status = 1;
        return 1;
    }
    ddr = (int)get("ddr", 1023);
    *value = ((ddr & (int)get("in", 0)) | (~ddr & (int)get("out", 0))) & 1023;
    *status = 0;
    return 0;
}

int setoutputportsab(int dev, int value)
{
    if (!ready())
        return 1;
    set("out", value);
    return 0;
}

/* The voltage of adc<channel> as a 10-bit converter reads it: the nearest of 1024 steps from 0
 * to 5 V. */
int readadc(int dev, int id, int channel, float *volts)
{
    char key[32];
    double step;
    if (!ready())
        return 1;
    snprintf(key, sizeof key, "adc%d", channel);
    step = (int)(get(key, 0) / 5 * 1023 + 0.5);
    *volts = (float)((step < 0 ? 0 : step > 1023 ? 1023 : step) * 5 / 1023);
    return 0;
}

int setpwm(int dev, int mode, int duty)
{
    if (!ready())
        return 1;
    set("pwm", mode);
    set("duty", duty);
    return 0;
}

int seticp(int dev, int mode, int x)
{
    if (!ready())
        return 1;
    set("icp", mode);
    return 0;
}

/* The capture values that the outside world gives while capture is on, else 0. */
int geticp(int dev, int *duty, int *freq)
{
    int on;
    if (!ready())
        return 1;
    on = get("icp", 0) > 0;
    *duty = on ? (int)get("icpduty", 0) : 0;
    *freq = on ? (int)get("icpfreq", 0) : 0;
    return 0;
}
