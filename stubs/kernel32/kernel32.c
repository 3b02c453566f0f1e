/* Stand-in for kernel32.dll's GetSystemPowerStatus, which Linux does not have. Mono loads this
 * libkernel32.so from FenraTia.exe's folder. It fills SYSTEM_POWER_STATUS from the section
 * [SYSTEM_POWER_STATUS] of the file that the environment variable WMI_INI names, read afresh at
 * each call, and returns 0, as the Win32 call does on failure, when it cannot read it. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

typedef struct {
    unsigned char ACLineStatus, BatteryFlag, BatteryLifePercent, Reserved1;
    int BatteryLifeTime, BatteryFullLifeTime;
} SYSTEM_POWER_STATUS;

int GetSystemPowerStatus(SYSTEM_POWER_STATUS *status)
{
    const char *path = getenv("WMI_INI");
    char line[512];
    int inSection = 0, found = 0;
    FILE *f = path ? fopen(path, "r") : NULL;
    if (!f)
        return 0;
    /* Unknown values, as Windows reports them. */
    memset(status, 0, sizeof *status);
    status->ACLineStatus = 255;
    status->BatteryFlag = 255;
    status->BatteryLifePercent = 255;
    status->BatteryLifeTime = -1;
    status->BatteryFullLifeTime = -1;
    while (fgets(line, sizeof line, f)) {
        char *eq = strchr(line, '=');
        if (line[0] == '[') {
            inSection = strncasecmp(line, "[SYSTEM_POWER_STATUS]", 21) == 0;
            found |= inSection;
        } else if (inSection && eq) {
            int value = atoi(eq + 1);
            if (strncasecmp(line, "ACLineStatus", 12) == 0)
                status->ACLineStatus = (unsigned char)value;
            else if (strncasecmp(line, "BatteryLifePercent", 18) == 0)
                status->BatteryLifePercent = (unsigned char)value;
        }
    }
    fclose(f);
    return found;
}
