/*
 * Stand-in for the FTDI D2XX driver (libftd2xx.so) and for the PDCI-MS20 behind the programmer,
 * for running DalveLin where neither the driver nor the device is at hand. It holds only the FT_
 * functions that src/D2XX_mod.vb declares. One pretend programmer (device 0) carries a pretend
 * product that answers the wire format written at the top of src/avr_mod.vb. The product has an
 * EEPROM erased to FF when the library loads, an address pointer, a name and a software version.
 *
 * Environment (read at each request, so a run can change it while it goes on):
 *   FTD2XX_STANDIN_UNPLUGGED   set: the programmer is unplugged; FT_Open finds no device and an
 *                              open handle fails
 *   FTD2XX_STANDIN_PRODUCT     the product's name (PDCI-MS20)
 *   FTD2XX_STANDIN_RPM, _ANGLE (degrees), _MAP, _GPO, _PICKUP1, _PICKUP2, _PICKUP3, _VCC (volts),
 *   _REVLIMIT                  the live values that the "M" command reports
 * Commands that show nothing in the window (apply new settings, test spark) print one line to
 * standard error.
 *
 * Build: gcc -shared -fPIC -o libftd2xx.so ftd2xx.c
 */
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

#define FT_OK 0
#define FT_INVALID_HANDLE 1
#define FT_DEVICE_NOT_FOUND 2
#define FT_DEVICE_NOT_OPENED 3

#define EEPROM_SIZE 512

static struct {
    int open;
    uint8_t eeprom[EEPROM_SIZE];
    unsigned address;
    uint8_t command[4]; /* the command being received */
    unsigned commandLength;
    uint8_t reply[64]; /* bytes waiting for FT_Read */
    unsigned replyLength;
} device;

__attribute__((constructor)) static void erase(void) { memset(device.eeprom, 0xFF, EEPROM_SIZE); }

static const char *setting(const char *name, const char *otherwise) {
    char key[64];
    snprintf(key, sizeof key, "FTD2XX_STANDIN_%s", name);
    const char *value = getenv(key);
    return value ? value : otherwise;
}

static void answer(uint8_t value) {
    if (device.replyLength < sizeof device.reply) device.reply[device.replyLength++] = value;
}

static void answer16(unsigned value) {
    answer(value >> 8);
    answer(value & 0xFF);
}

/* How many bytes the command starting with letter takes, 0 for an unknown letter. */
static unsigned commandSize(uint8_t letter) {
    switch (letter) {
    case 'A': return 3;
    case 'W': case 'C': return 2;
    case 'T': case 'I': case 'R': case 'N': case 'M': return 1;
    }
    return 0;
}

static void execute(const uint8_t *c) {
    char ident[17];
    switch (c[0]) {
    case 'T': answer('K'); break;
    case 'I':
        snprintf(ident, sizeof ident, "%-10.10s%-6.6s", setting("PRODUCT", "PDCI-MS20"), "1.04");
        for (int i = 0; i < 16; i++) answer(ident[i]);
        break;
    case 'A':
        device.address = (c[1] << 8) | c[2];
        answer(device.address < EEPROM_SIZE ? 'K' : '?');
        break;
    case 'W':
        if (device.address >= EEPROM_SIZE) { answer(~c[1]); break; }
        device.eeprom[device.address++] = c[1];
        answer(c[1]);
        break;
    case 'R': answer(device.address < EEPROM_SIZE ? device.eeprom[device.address++] : 0xFF); break;
    case 'N':
        fprintf(stderr, "FTD2XX stand-in: the product takes the new settings into use\n");
        answer('K');
        break;
    case 'C':
        if (c[1] != 0) { answer('?'); break; }
        fprintf(stderr, "FTD2XX stand-in: test spark fired\n");
        answer('K');
        break;
    case 'M':
        answer16(atoi(setting("RPM", "0")));
        answer16((unsigned)(atof(setting("ANGLE", "0")) * 10 + 0.5));
        answer(atoi(setting("MAP", "1")));
        answer(atoi(setting("GPO", "0")));
        answer(atoi(setting("PICKUP1", "0")));
        answer(atoi(setting("PICKUP2", "0")));
        answer(atoi(setting("PICKUP3", "0")));
        answer((unsigned)(atof(setting("VCC", "12.0")) * 10 + 0.5));
        answer(atoi(setting("REVLIMIT", "0")));
        break;
    }
}

static int valid(void *handle) { return handle == &device && device.open && !getenv("FTD2XX_STANDIN_UNPLUGGED"); }

uint32_t FT_Open(int deviceNumber, void **handle) {
    if (deviceNumber != 0 || getenv("FTD2XX_STANDIN_UNPLUGGED")) return FT_DEVICE_NOT_FOUND;
    if (device.open) return FT_DEVICE_NOT_OPENED;
    device.open = 1;
    device.commandLength = device.replyLength = 0;
    *handle = &device;
    return FT_OK;
}

uint32_t FT_Close(void *handle) {
    if (handle != &device || !device.open) return FT_INVALID_HANDLE;
    device.open = 0;
    return FT_OK;
}

uint32_t FT_SetBaudRate(void *handle, uint32_t baudRate) { return valid(handle) ? FT_OK : FT_INVALID_HANDLE; }

uint32_t FT_SetDataCharacteristics(void *handle, uint8_t wordLength, uint8_t stopBits, uint8_t parity) {
    return valid(handle) ? FT_OK : FT_INVALID_HANDLE;
}

uint32_t FT_SetTimeouts(void *handle, uint32_t readTimeout, uint32_t writeTimeout) {
    return valid(handle) ? FT_OK : FT_INVALID_HANDLE;
}

uint32_t FT_Purge(void *handle, uint32_t mask) {
    if (!valid(handle)) return FT_INVALID_HANDLE;
    if (mask & 1) device.replyLength = 0;
    if (mask & 2) device.commandLength = 0;
    return FT_OK;
}

uint32_t FT_GetStatus(void *handle, uint32_t *rxBytes, uint32_t *txBytes, uint32_t *events) {
    if (!valid(handle)) return FT_INVALID_HANDLE;
    *rxBytes = device.replyLength;
    *txBytes = 0;
    *events = 0;
    return FT_OK;
}

uint32_t FT_Write(void *handle, const uint8_t *buffer, uint32_t count, uint32_t *written) {
    if (!valid(handle)) return FT_INVALID_HANDLE;
    for (uint32_t i = 0; i < count; i++) {
        if (device.commandLength == 0 && commandSize(buffer[i]) == 0) continue; /* not a command */
        device.command[device.commandLength++] = buffer[i];
        if (device.commandLength == commandSize(device.command[0])) {
            execute(device.command);
            device.commandLength = 0;
        }
    }
    *written = count;
    return FT_OK;
}

/* Returns what the product has answered so far; with nothing more to come, a short read is the
 * driver's time-out. */
uint32_t FT_Read(void *handle, uint8_t *buffer, uint32_t count, uint32_t *returned) {
    if (!valid(handle)) return FT_INVALID_HANDLE;
    uint32_t n = count < device.replyLength ? count : device.replyLength;
    memcpy(buffer, device.reply, n);
    memmove(device.reply, device.reply + n, device.replyLength - n);
    device.replyLength -= n;
    *returned = n;
    return FT_OK;
}
