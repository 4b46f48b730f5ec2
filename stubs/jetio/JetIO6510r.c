/* Stand-in for JetIO6510r.dll, the analog input module's library: Modbus/TCP through JetIOAPIr. */
#include "jetio.h"

int AI_GetAI(int hSession, unsigned char byChId, double *pdblAI)
{
    return byChId < AI_COUNT ? jetio_get_value(hSession, IR_AI + byChId, pdblAI) : JETIO_ERR_PARAM;
}

int AI_GetChannelStatus(int hSession, unsigned char *pbyStatus)
{
    return jetio_get_byte(hSession, HR_STATUS, pbyStatus);
}

int AI_GetInputRange(int hSession, unsigned char *pbyIR)
{
    return jetio_get_byte(hSession, HR_RANGE, pbyIR);
}
