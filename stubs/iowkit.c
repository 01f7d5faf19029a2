/* Stand-in for the IO-Warrior board and its kit library (iowkit), built into libiowkit.so.
 * It is no driver: the board counts as attached when IOWKIT_ADC names a readable text file of
 * readings (four whole numbers a line: J6 voltage, J8 current, J10 voltage, J8 voltage), which
 * the ADC reports on pipe 1 hand out line by line, going back to the first after the last.
 * Every report written is logged to the file IOWKIT_LOG names (standard error where unset). */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <unistd.h>

static FILE *adc, *logf;
static unsigned char spi[64];
static int spi_pending;

int IowKitOpenDevice(void)
{
    const char *name = getenv("IOWKIT_ADC"), *logname = getenv("IOWKIT_LOG");
    if (!name || !(adc = fopen(name, "r")))
        return 0;
    logf = logname ? fopen(logname, "a") : NULL;
    if (!logf)
        logf = stderr;
    spi_pending = 0;
    return 1;
}

void IowKitCloseDevice(int handle)
{
    if (!adc)
        return;
    fprintf(logf, "closed\n");
    fclose(adc);
    if (logf != stderr)
        fclose(logf);
    adc = NULL;
    logf = NULL;
}

int IowKitWrite(int handle, int pipe, unsigned char *buffer, int length)
{
    int i;
    if (!adc)
        return 0;
    fprintf(logf, "%d:", pipe);
    for (i = 0; i < 8 && i < length; i++)
        fprintf(logf, " %02X", buffer[i]);
    fprintf(logf, "\n");
    fflush(logf);
    if (pipe == 1 && buffer[0] == 0x09) {
        memcpy(spi, buffer, length < 64 ? length : 64);
        spi_pending = 1;
    }
    return length;
}

/* On pipe 1: the answer to an SPI data report just written, else the next ADC data report. */
int IowKitRead(int handle, int pipe, unsigned char *buffer, int length)
{
    char line[256];
    unsigned v[4];
    int i;
    if (!adc || pipe != 1 || length < 9)
        return 0;
    memset(buffer, 0, length);
    if (spi_pending) {
        spi_pending = 0;
        memcpy(buffer, spi, length < 64 ? length : 64);
        return length;
    }
    usleep(5000);
    if (!fgets(line, sizeof line, adc)) {
        rewind(adc);
        if (!fgets(line, sizeof line, adc))
            return 0;
    }
    if (sscanf(line, "%u %u %u %u", &v[0], &v[1], &v[2], &v[3]) != 4)
        return 0;
    buffer[0] = 0x1D;
    for (i = 0; i < 4; i++) {
        buffer[1 + 2 * i] = v[i] & 0xFF;
        buffer[2 + 2 * i] = (v[i] >> 8) & 0xFF;
    }
    return length;
}
