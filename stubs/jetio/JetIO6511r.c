/* Stand-in for JetIO6511r.dll, the thermocouple module's library: Modbus/TCP through JetIOAPIr. */
#include "jetio.h"

int TC_GetAI(int hSession, unsigned char byChId, double *pdblAI)
{
    return jetio_get_ai(hSession, byChId, pdblAI);
}

int TC_GetChannelStatus(int hSession, unsigned char *pbyStatus)
{
    return jetio_get_byte(hSession, HR_STATUS, pbyStatus);
}

int TC_GetCJCValue(int hSession, double *pdblVoltage)
{
    return jetio_get_value(hSession, IR_CJC, pdblVoltage);
}
