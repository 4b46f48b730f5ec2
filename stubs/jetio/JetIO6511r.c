/* Stand-in for JetIO6511r.dll, the thermocouple module's library: Modbus/TCP through JetIOAPIr. */
#include "jetio.h"

int TC_GetAI(int hSession, unsigned char byChId, double *pdblAI)
{
    return byChId < AI_COUNT ? jetio_get_value(hSession, IR_AI + byChId, pdblAI) : JETIO_ERR_PARAM;
}

int TC_GetChannelStatus(int hSession, unsigned char *pbyStatus)
{
    return jetio_get_byte(hSession, HR_STATUS, pbyStatus);
}

int TC_GetCJCValue(int hSession, double *pdblVoltage)
{
    return jetio_get_value(hSession, IR_CJC, pdblVoltage);
}
