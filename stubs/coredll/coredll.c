/* Stand-in for coredll, the handset's system library, built as libcoredll.so and mapped
 * for Mono by the dllmap entries in GarleLia.exe.config. Only the calls GarleLia makes. */
#include <stdio.h>
#include <string.h>
#include <glob.h>
#include <stdlib.h>

#define IOCTL_HAL_GET_DEVICEID 0x1010054

typedef struct {
    unsigned char ACLineStatus, BatteryFlag, BatteryLifePercent, Reserved1;
    int BatteryLifeTime, BatteryFullLifeTime;
    unsigned char Reserved2, BackupBatteryFlag, BackupBatteryLifePercent, Reserved3;
    int BackupBatteryLifeTime, BackupBatteryFullLifeTime;
} SYSTEM_POWER_STATUS_EX;

void keybd_event(unsigned char vk, unsigned char scan, int flags, int extra)
{
    fprintf(stderr, "coredll: keybd_event key 0x%02X flags %d\n", vk, flags);
}

void SystemIdleTimerReset(void)
{
    fprintf(stderr, "coredll: SystemIdleTimerReset\n");
}

/* This machine's clock is left alone. */
int SetSystemTime(void *time)
{
    return 0;
}

static int read_line(const char *path, char *buf, int size)
{
    FILE *f = fopen(path, "r");
    if (!f) return 0;
    int ok = fgets(buf, size, f) != NULL;
    fclose(f);
    buf[strcspn(buf, "\n")] = 0;
    return ok;
}

/* A battery under /sys/class/power_supply is reported as it stands, else mains power. */
int GetSystemPowerStatusEx(SYSTEM_POWER_STATUS_EX *status, int update)
{
    char path[512], text[64];
    glob_t found;
    memset(status, 0, sizeof *status);
    status->ACLineStatus = 1;
    status->BatteryLifePercent = 255;
    status->BatteryLifeTime = status->BatteryFullLifeTime = -1;
    if (glob("/sys/class/power_supply/*/type", 0, NULL, &found) == 0) {
        for (size_t i = 0; i < found.gl_pathc; i++) {
            if (!read_line(found.gl_pathv[i], text, sizeof text) || strcmp(text, "Battery")) continue;
            char *dir = found.gl_pathv[i];
            dir[strlen(dir) - 5] = 0;
            snprintf(path, sizeof path, "%s/capacity", dir);
            if (read_line(path, text, sizeof text)) status->BatteryLifePercent = (unsigned char)atoi(text);
            snprintf(path, sizeof path, "%s/status", dir);
            status->ACLineStatus = read_line(path, text, sizeof text) && strcmp(text, "Discharging") ? 1 : 0;
            break;
        }
        globfree(&found);
    }
    return 1;
}

static int hex(char c)
{
    return c >= '0' && c <= '9' ? c - '0' : c >= 'a' && c <= 'f' ? c - 'a' + 10 : -1;
}

/* Answers IOCTL_HAL_GET_DEVICEID from /etc/machine-id: the size, the preset ID's offset and
 * length, the platform ID's offset and length, then the 8 + 8 bytes. */
int KernelIoControl(int code, void *in, int in_size, unsigned char *out, int out_size, int *returned)
{
    char id[64];
    int offsets[5] = { 36, 20, 8, 28, 8 };
    if (code != IOCTL_HAL_GET_DEVICEID || out_size < 36) return 0;
    if (!read_line("/etc/machine-id", id, sizeof id) || strlen(id) < 32) return 0;
    memcpy(out, offsets, sizeof offsets);
    for (int i = 0; i < 16; i++) {
        int hi = hex(id[2 * i]), lo = hex(id[2 * i + 1]);
        if (hi < 0 || lo < 0) return 0;
        out[20 + i] = (unsigned char)(hi * 16 + lo);
    }
    if (returned) *returned = 36;
    return 1;
}
