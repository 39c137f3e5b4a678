/* Stand-in for the Win32 functions UPA calls (README, ../shared/HOST.md): kernel32
 * SetThreadExecutionState and GetSystemPowerStatus, user32 SendMessage and keybd_event.
 * Built as libuser32.so and preloaded; each call appends one line to $UPA_STUB_LOG.
 * The battery is read from the file named by $UPA_STUB_BATTERY: "<percent> <ac 0/1>". */
#include <stdarg.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>

static void stub_log(const char *format, ...)
{
    const char *path = getenv("UPA_STUB_LOG");
    FILE *log = path ? fopen(path, "a") : NULL;
    va_list args;
    if (!log)
        return;
    va_start(args, format);
    vfprintf(log, format, args);
    va_end(args);
    fputc('\n', log);
    fclose(log);
}

static uint32_t execution_state = 0x80000000u;

uint32_t SetThreadExecutionState(uint32_t flags)
{
    uint32_t previous = execution_state;
    execution_state = flags;
    stub_log("SetThreadExecutionState 0x%08X", flags);
    return previous;
}

typedef struct {
    uint8_t ACLineStatus, BatteryFlag, BatteryLifePercent, SystemStatusFlag;
    int32_t BatteryLifeTime, BatteryFullLifeTime;
} SYSTEM_POWER_STATUS;

int GetSystemPowerStatus(SYSTEM_POWER_STATUS *status)
{
    const char *path = getenv("UPA_STUB_BATTERY");
    FILE *file = path ? fopen(path, "r") : NULL;
    int percent = 0, ac = 1;
    status->SystemStatusFlag = 0;
    status->BatteryFullLifeTime = -1;
    status->BatteryLifeTime = -1;
    if (!file || fscanf(file, "%d %d", &percent, &ac) != 2) {
        status->ACLineStatus = 1;
        status->BatteryFlag = 128;
        status->BatteryLifePercent = 255;
    } else {
        status->ACLineStatus = ac ? 1 : 0;
        status->BatteryLifePercent = percent;
        status->BatteryFlag = percent > 66 ? 1 : percent < 5 ? 4 : percent < 33 ? 2 : 0;
        if (ac && percent < 100)
            status->BatteryFlag |= 8;
        if (!ac) /* a full battery lasts three hours here */
            status->BatteryLifeTime = percent * 108;
    }
    if (file)
        fclose(file);
    stub_log("GetSystemPowerStatus");
    return 1;
}

intptr_t SendMessage(intptr_t window, uint32_t message, uintptr_t wparam, intptr_t lparam)
{
    stub_log("SendMessage 0x%lX 0x%X 0x%lX %ld", (long)window, message, (unsigned long)wparam, (long)lparam);
    return 0;
}

void keybd_event(uint8_t key, uint8_t scan, uint32_t flags, uintptr_t extra)
{
    stub_log("keybd_event 0x%02X %u", key, flags);
}
