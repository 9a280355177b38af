/* Stand-in for the sensor's driver HidFTDll.dll (a device that is not to be had here), built to
   libHidFTDll.so. It holds only the functions the program calls. Everything comes from the plain
   text file that TEMPERHUM_DEVICE names, read again at each call:
     devices 1                  number of sensors found
     eeprom 0 90 20 0 20 0      the device's six EEPROM bytes
     20 50                      readings: temperature and humidity, one pair a call, in turn
   EMyWriteEP stores its five bytes as EEPROM bytes 1 to 5 of that file. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

static int devices, readings, next_reading, current_dev;
static int eeprom[6];
static double temps[1000], hums[1000];

static int load(void)
{
    const char *name = getenv("TEMPERHUM_DEVICE");
    FILE *f = name ? fopen(name, "r") : NULL;
    char line[256];
    devices = readings = 0;
    memset(eeprom, 0, sizeof eeprom);
    if (!f)
        return 0;
    while (fgets(line, sizeof line, f)) {
        if (sscanf(line, "devices %d", &devices) == 1)
            continue;
        if (sscanf(line, "eeprom %d %d %d %d %d %d", &eeprom[0], &eeprom[1], &eeprom[2],
                   &eeprom[3], &eeprom[4], &eeprom[5]) == 6)
            continue;
        if (readings < 1000 && sscanf(line, "%lf %lf", &temps[readings], &hums[readings]) == 2)
            readings++;
    }
    fclose(f);
    return 1;
}

/* Readings start again from the first one at each detection. */
int EMyDetectDevice(void *myhwnd)
{
    next_reading = 0;
    load();
    return devices;
}

void EMySetCurrentDev(int nCurDev)
{
    current_dev = nCurDev;
}

/* 999 is the program's own "Device error" code, for a file with no reading. */
double EMyReadHUM(double *temp, double *hum)
{
    if (!load() || readings == 0)
        return *temp = 999;
    next_reading %= readings;
    *temp = temps[next_reading];
    *hum = hums[next_reading];
    next_reading++;
    return *temp;
}

int EMyReadEP(unsigned char *up1, unsigned char *up2, unsigned char *up3, unsigned char *up4,
              unsigned char *up5, unsigned char *up6)
{
    unsigned char *up[6] = {up1, up2, up3, up4, up5, up6};
    int i, found = load();
    for (i = 0; i < 6; i++)
        *up[i] = (unsigned char)eeprom[i];
    return found;
}

int EMyWriteEP(unsigned char *fd1, unsigned char *fd2, unsigned char *fd3, unsigned char *fd4,
               unsigned char *fd5)
{
    const char *name = getenv("TEMPERHUM_DEVICE");
    char line[256], *rest = calloc(1, 1);
    size_t size = 1;
    FILE *f;
    if (!load()) {
        free(rest);
        return 0;
    }
    f = fopen(name, "r");
    while (fgets(line, sizeof line, f)) {
        if (strncmp(line, "eeprom", 6) == 0)
            continue;
        size += strlen(line);
        rest = realloc(rest, size);
        strcat(rest, line);
    }
    fclose(f);
    f = fopen(name, "w");
    fprintf(f, "eeprom %d %d %d %d %d %d\n%s", eeprom[0], *fd1, *fd2, *fd3, *fd4, *fd5, rest);
    fclose(f);
    free(rest);
    return 1;
}
