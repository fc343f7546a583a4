/*
 * Stand-in for an APM panel meter on USB HID (not the maker's code).
 *
 * Mono loads this library in place of hid.dll, setupapi.dll, kernel32.dll and user32.dll for the
 * calls the programs declare (dllmaps in out/stubs/mono.config). It enumerates one meter, opens
 * it, takes each output report the program writes ([0, command, options...]) and prepares the
 * input report the program then reads, as the programs' callers read the replies. What a program
 * writes is kept in the meter's memory and saved to the state file, so a later run reads it back.
 *
 * Environment (read when a program enumerates or opens the meter, and per command):
 *   APM_METER_STATE         file holding the meter's memory (unset: kept in this process only)
 *   APM_METER_COUNT         0 = no meter attached (default 1)
 *   APM_METER_VID/_PID      hex ids (default 04D8 / 0E42); APM_METER_BOOT_PID while in boot mode
 *   APM_METER_PATH          device path (default built from the ids in use)
 *   APM_METER_MANUFACTURER, _PRODUCT, _FIRMWARE, _CONFIGURATOR, _CALDATE (year.month)
 *   APM_METER_MAC           the network module's MAC address, 12 hex digits (default 0004A3000001)
 *   APM_METER_LAYOUT        reply layout where the programs differ: R10 (default), R01, R01-13
 *
 * DeviceSelector's firmware update: command 0x10 puts the meter into its bootloader, where it
 * enumerates with its boot PID and answers the bootloader's commands (2 query, 4 erase, 5 write,
 * 6 end of a run, 8 reset) on a program memory of 1 KiB at address 0, kept in the state file.
 */
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

#define REPORT 65
#define HANDLE_BASE 0x41500000

typedef struct { uint32_t d1; uint16_t d2, d3; uint8_t d4[8]; } guid_t;

static const guid_t hid_guid = { 0x4d1e55b2, 0xf16f, 0x11cf, { 0x88, 0xcb, 0x00, 0x11, 0x11, 0x00, 0x00, 0x30 } };

/* The meter's memory, as saved in the state file. */
static struct memory {
    uint8_t boot;            /* 1 while the meter runs its bootloader */
    uint8_t config[1024];    /* configuration image */
    uint8_t cal[512];        /* calibration image */
    uint8_t flash[1024];     /* program memory the bootloader writes */
} mem;

static uint8_t reply[REPORT];
static int reply_ready;
static int read_failed;
static int next_handle = 1;

static const char *env(const char *name, const char *fallback)
{
    const char *v = getenv(name);
    return v && *v ? v : fallback;
}

static unsigned hexenv(const char *name, unsigned fallback)
{
    const char *v = getenv(name);
    return v && *v ? (unsigned)strtoul(v, NULL, 16) : fallback;
}

static int layout(const char *name)
{
    return strcasecmp(env("APM_METER_LAYOUT", "R10"), name) == 0;
}

static void load(void)
{
    const char *file = getenv("APM_METER_STATE");
    FILE *f = file ? fopen(file, "rb") : NULL;
    memset(&mem, 0, sizeof mem);
    if (f) {
        if (fread(&mem, 1, sizeof mem, f) == 0)
            memset(&mem, 0, sizeof mem);
        fclose(f);
    }
}

static void save(void)
{
    const char *file = getenv("APM_METER_STATE");
    FILE *f = file ? fopen(file, "wb") : NULL;
    if (f) {
        fwrite(&mem, sizeof mem, 1, f);
        fclose(f);
    }
}

static int attached(void)
{
    return atoi(env("APM_METER_COUNT", "1")) > 0;
}

static unsigned pid_in_use(void)
{
    unsigned pid = hexenv("APM_METER_PID", 0x0E42);
    unsigned boot = pid == 0x003F ? 0x003C : pid == 0x7951 ? 0x7950 : pid == 0x7953 ? 0x7952 : 0x0E43;
    return mem.boot ? hexenv("APM_METER_BOOT_PID", boot) : pid;
}

static const char *path(void)
{
    static char buf[256];
    const char *p = getenv("APM_METER_PATH");
    if (p && *p)
        return p;
    snprintf(buf, sizeof buf, "\\\\?\\hid#vid_%04x&pid_%04x#apm#{4d1e55b2-f16f-11cf-88cb-001111000030}",
             hexenv("APM_METER_VID", 0x04D8), pid_in_use());
    return buf;
}

/* A text reply: reply[2] = length, the text from reply[3]. */
static void text(const char *s)
{
    size_t n = strlen(s);
    if (n > REPORT - 3)
        n = REPORT - 3;
    reply[2] = (uint8_t)n;
    memcpy(reply + 3, s, n);
}

/* The firmware id: the one in a programmed image (at 0x20, where the update site stand-in's test
   firmware keeps it), else the one set. */
static const char *firmware(void)
{
    static char id[14];
    const uint8_t *f = mem.flash + 0x20;
    if (f[0] != '0' || f[6] != '-' || f[9] != '-' || f[10] != 'R')
        return env("APM_METER_FIRMWARE", "022173-09-R10");
    memcpy(id, f, 13);
    return id;
}

static void put32(uint8_t *at, uint32_t v)
{
    at[0] = (uint8_t)v;
    at[1] = (uint8_t)(v >> 8);
    at[2] = (uint8_t)(v >> 16);
    at[3] = (uint8_t)(v >> 24);
}

/* Copies n bytes from a report into an image, within the image's bounds. */
static void take(uint8_t *image, size_t size, size_t at, const uint8_t *from, size_t n)
{
    if (at < size)
        memcpy(image + at, from, at + n > size ? size - at : n);
}

/* Copies a 32-byte block of an image into the reply from reply[to], within the image's bounds. */
static void give(size_t to, const uint8_t *image, size_t size, size_t at)
{
    if (at < size)
        memcpy(reply + to, image + at, at + 32 > size ? size - at : 32);
}

/*
 * The network module's status, from the settings in the configuration image (022121-13 layout):
 * IP 508, mask 512, gateway 516, DNS 520 and 524, Modbus address 500, host name 576, interface
 * name 592. Nothing is contacted: with Modbus TCP on (image byte 2, bit 0x10) the module waits for
 * a connection (state 3), else it waits to be set up (state 0).
 */
static void network_status(void)
{
    const char *mac = env("APM_METER_MAC", "0004A3000001");
    int i;
    memcpy(reply + 2, mem.config + 508, 8);
    for (i = 0; i < 6 && mac[2 * i] && mac[2 * i + 1]; i++) {
        char hex[3] = { mac[2 * i], mac[2 * i + 1], 0 };
        reply[10 + i] = (uint8_t)strtoul(hex, NULL, 16);
    }
    reply[16] = mem.config[2] & 0x10 ? 3 : 0;
    memcpy(reply + 17, mem.config + 500, 2);
    memcpy(reply + 19, mem.config + 516, 12);
    memcpy(reply + 31, mem.config + 576, 32);
}

/* The network module's firmware: the number and revision of APM_METER_FIRMWARE, at reply[8..10]. */
static void network_firmware(void)
{
    const char *fw = env("APM_METER_FIRMWARE", "022173-09-R10"), *rev = strrchr(fw, 'R');
    unsigned number = (unsigned)atoi(fw);
    reply[8] = (uint8_t)(number & 0xFF);
    reply[9] = (uint8_t)(number >> 8);
    reply[10] = rev ? (uint8_t)atoi(rev + 1) : 0;
}

/* The bootloader's commands, as DeviceSelector's UpdateFirmware.ProgramApm reads the replies. */
static void bootloader(uint8_t cmd, const uint8_t *opt)
{
    unsigned pid = pid_in_use();
    switch (cmd) {
    case 2: /* query: page size, write mask, program memory writable, its address and length, the
               configuration page size (3 on Gen II, 0 on Gen IV) and region, boot version 255 */
        reply[2] = 32;
        reply[4] = 1;
        put32(reply + 9, sizeof mem.flash);
        reply[13] = pid == 0x003C || pid == 0x7950 ? 3 : 0;
        put32(reply + 14, sizeof mem.flash);
        reply[22] = 255;
        break;
    case 4: /* erase; opt[0] = 1 erases the configuration region, which is empty */
        if (opt[0] != 1)
            memset(mem.flash, 0xFF, sizeof mem.flash);
        save();
        break;
    case 5: /* write: address (little-endian), count, data */
        take(mem.flash, sizeof mem.flash, opt[0] | opt[1] << 8 | opt[2] << 16 | (unsigned)opt[3] << 24, opt + 5, opt[4]);
        save();
        break;
    case 8: /* reset: the meter starts its firmware again */
        mem.boot = 0;
        save();
        break;
    default: /* 6: end of a run of blank pages */
        break;
    }
}

/* Answers one output report: report[1] is the command, report[2..] its options. */
static void answer(const uint8_t *report)
{
    const uint8_t cmd = report[1], *opt = report + 2;
    unsigned addr = opt[1] | opt[2] << 8;

    memset(reply, 0, sizeof reply);
    reply[1] = cmd;

    if (mem.boot) {
        bootloader(cmd, opt);
        reply_ready = 1;
        return;
    }
    switch (cmd) {
    case 0x11:
        text(env("APM_METER_MANUFACTURER", "Dorderia"));
        break;
    case 0x12:
        text(env("APM_METER_PRODUCT", "APM"));
        break;
    case 0x14:
        text(env("APM_METER_CONFIGURATOR", "022121-00-R10"));
        break;
    case 0x1A:
        text(firmware());
        break;
    case 0x1C: {
        const char *date = env("APM_METER_CALDATE", "19.1"), *dot = strchr(date, '.');
        reply[2] = (uint8_t)atoi(date);
        reply[3] = dot ? (uint8_t)atoi(dot + 1) : 0;
        break;
    }
    case 0x16: /* read a configuration block: [32, lo, hi] */
        memcpy(reply + 2, opt, 3);
        give(layout("R01") ? 2 : 5, mem.config, sizeof mem.config, addr);
        break;
    case 0x15: /* write a configuration block: [32, lo, hi, 32 bytes] */
        take(mem.config, sizeof mem.config, addr, opt + 3, opt[0] > 32 ? 32 : opt[0]);
        save();
        break;
    case 0x84: /* read a calibration page: [offset, 32]; R01-13: [32, lo, hi], data from reply[5] */
        if (layout("R01-13")) {
            memcpy(reply + 2, opt, 3);
            give(5, mem.cal, sizeof mem.cal, addr);
            break;
        }
        memcpy(reply + 2, opt, 2);
        memcpy(reply + 4, mem.cal + opt[0], 32);
        break;
    case 0x85: /* write a calibration page: [offset, 32, 32 bytes]; R01-13: [32, lo, hi, 32 bytes] */
        if (layout("R01-13"))
            take(mem.cal, sizeof mem.cal, addr, opt + 3, opt[0] > 32 ? 32 : opt[0]);
        else
            take(mem.cal, sizeof mem.cal, opt[0], opt + 2, opt[1] > 32 ? 32 : opt[1]);
        save();
        break;
    case 0x87: /* R01-13 network module: [0xFF] its firmware, else its status */
        if (opt[0] == 0xFF)
            network_firmware();
        else
            network_status();
        break;
    case 0x10: /* enter the bootloader */
        mem.boot = 1;
        save();
        break;
    default: /* 0x08 reset, 0x17 commit, 0x18 flash, 0x19 identify, 0x82/0x83 calibration ROM to RAM and back, 0x8B: acknowledged */
        break;
    }
    reply_ready = 1;
}

/* hid.dll */

void HidD_GetHidGuid(guid_t *guid)
{
    *guid = hid_guid;
}

typedef struct { int32_t size; uint16_t vendor, product, version; } attributes_t;

int HidD_GetAttributes(intptr_t handle, attributes_t *a)
{
    a->vendor = (uint16_t)hexenv("APM_METER_VID", 0x04D8);
    a->product = (uint16_t)pid_in_use();
    a->version = 0x0100;
    return 1;
}

int HidD_GetPreparsedData(intptr_t handle, intptr_t *data)
{
    *data = HANDLE_BASE;
    return 1;
}

int HidP_GetCaps(intptr_t data, int16_t *caps)
{
    memset(caps, 0, 32 * sizeof *caps);
    caps[0] = 1;          /* Usage */
    caps[1] = (int16_t)0xFF00; /* UsagePage: vendor defined */
    caps[2] = REPORT;     /* InputReportByteLength */
    caps[3] = REPORT;     /* OutputReportByteLength */
    return 0x110000;      /* HIDP_STATUS_SUCCESS */
}

int HidD_FreePreparsedData(intptr_t data) { return 1; }

int HidD_FlushQueue(intptr_t handle)
{
    reply_ready = 0;
    return 1;
}

int HidD_GetNumInputBuffers(intptr_t handle, int32_t *count)
{
    *count = 32;
    return 1;
}

int HidD_SetNumInputBuffers(intptr_t handle, int32_t count) { return 1; }

/* setupapi.dll */

intptr_t SetupDiGetClassDevs(const guid_t *guid, intptr_t enumerator, intptr_t parent, int32_t flags)
{
    load();
    return HANDLE_BASE;
}

typedef struct { int32_t size; guid_t guid; int32_t flags; intptr_t reserved; } interface_t;

int SetupDiEnumDeviceInterfaces(intptr_t set, intptr_t info, const guid_t *guid, int32_t index, interface_t *data)
{
    if (index != 0 || !attached())
        return 0;
    data->guid = hid_guid;
    data->flags = 1;
    return 1;
}

/* SP_DEVICE_INTERFACE_DETAIL_DATA: cbSize, then the path as the programs read it (PtrToStringAuto). */
int SetupDiGetDeviceInterfaceDetail(intptr_t set, interface_t *data, uint8_t *detail, int32_t size, int32_t *required, intptr_t info)
{
    const char *p = path();
    int32_t need = (int32_t)(4 + strlen(p) + 1);
    if (required)
        *required = need;
    if (!detail || size < need)
        return 0;
    strcpy((char *)detail + 4, p);
    return 1;
}

int SetupDiDestroyDeviceInfoList(intptr_t set) { return 1; }

/* kernel32.dll */

intptr_t CreateFile(const char *name, uint32_t access, int32_t share, intptr_t security, int32_t disposition, int32_t flags, int32_t template_)
{
    load();
    if (!attached() || !name || strcasecmp(name, path()) != 0)
        return -1;
    return HANDLE_BASE + next_handle++;
}

int WriteFile(intptr_t handle, const uint8_t *buffer, int32_t count, int32_t *written, intptr_t overlapped)
{
    uint8_t report[REPORT] = { 0 };
    memcpy(report, buffer, count < REPORT ? count : REPORT);
    answer(report);
    if (written)
        *written = count;
    return 1;
}

int ReadFile(intptr_t handle, uint8_t *buffer, int32_t count, int32_t *read, intptr_t overlapped)
{
    if (!reply_ready) {
        read_failed = 1;
        return 0;
    }
    memcpy(buffer, reply, count < REPORT ? count : REPORT);
    if (read)
        *read = count < REPORT ? count : REPORT;
    reply_ready = 0;
    read_failed = 0;
    return 1;
}

intptr_t CreateEvent(intptr_t security, int manual, int initial, const char *name)
{
    return HANDLE_BASE + next_handle++;
}

int WaitForSingleObject(intptr_t handle, int32_t ms)
{
    if (read_failed) {
        read_failed = 0;
        return 0x102; /* WAIT_TIMEOUT */
    }
    return 0;         /* WAIT_OBJECT_0 */
}

int GetOverlappedResult(intptr_t handle, intptr_t overlapped, int32_t *count, int wait)
{
    if (count)
        *count = REPORT;
    return 1;
}

int CancelIo(intptr_t handle) { return 1; }

int CloseHandle(intptr_t handle) { return 1; }

/* user32.dll */

intptr_t RegisterDeviceNotification(intptr_t recipient, intptr_t filter, int32_t flags)
{
    return HANDLE_BASE;
}

int UnregisterDeviceNotification(intptr_t handle) { return 1; }
