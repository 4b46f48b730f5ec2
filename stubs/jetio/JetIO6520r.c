/* Stand-in for JetIO6520r.dll, the analog output module's library: Modbus/TCP through JetIOAPIr. */
#include "jetio.h"
#include <string.h>

#define AO_COUNT 4
#define AO_ALL 255
#define CONFIG_REGS ((AO_CONFIG_SIZE + 1) / 2)

/* Channel 255 reads all four channels into four consecutive doubles. */
int AO_GetAO(int hSession, unsigned char byChId, double *pdblAO)
{
    uint16_t regs[2 * AO_COUNT];
    int i, first = byChId == AO_ALL ? 0 : byChId, count = byChId == AO_ALL ? AO_COUNT : 1;
    int rc = first < AO_COUNT ? jetio_read_holding(hSession, HR_AO + 2 * first, 2 * count, regs) : JETIO_ERR_PARAM;
    for (i = 0; rc == 0 && i < count; i++)
        pdblAO[i] = modbus_get_float(regs + 2 * i);
    return rc;
}

int AO_SetAO(int hSession, unsigned char byChId, double dblAO)
{
    uint16_t regs[2];
    if (byChId >= AO_COUNT)
        return JETIO_ERR_PARAM;
    modbus_set_float((float)dblAO, regs);
    return jetio_write_holding(hSession, HR_AO + 2 * byChId, 2, regs);
}

/* The channel's present output becomes its power-on value. */
int AO_SetPowerOnValue(int hSession, unsigned char byChId)
{
    uint16_t regs[2];
    int rc = byChId < AO_COUNT ? jetio_read_holding(hSession, HR_AO + 2 * byChId, 2, regs) : JETIO_ERR_PARAM;
    return rc ? rc : jetio_write_holding(hSession, HR_AO_POWERON + 2 * byChId, 2, regs);
}

int AO_GetConfig(int hSession, unsigned char *pParams)
{
    uint16_t regs[CONFIG_REGS];
    int i, rc = jetio_read_holding(hSession, HR_AO_CONFIG, CONFIG_REGS, regs);
    for (i = 0; rc == 0 && i < AO_CONFIG_SIZE; i++)
        pParams[i] = (unsigned char)(regs[i / 2] >> (8 * (i % 2)));
    return rc;
}

int AO_SetConfig(int hSession, const unsigned char *pParams)
{
    uint16_t regs[CONFIG_REGS];
    int i;
    memset(regs, 0, sizeof regs);
    for (i = 0; i < AO_CONFIG_SIZE; i++)
        regs[i / 2] |= (uint16_t)(pParams[i] << (8 * (i % 2)));
    return jetio_write_holding(hSession, HR_AO_CONFIG, CONFIG_REGS, regs);
}
