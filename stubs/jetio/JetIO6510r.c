/* Stand-in for JetIO6510r.dll, the analog input module's library: Modbus/TCP through JetIOAPIr. */
#include "jetio.h"

int AI_GetAI(int hSession, unsigned char byChId, double *pdblAI)
{
    return jetio_get_ai(hSession, byChId, pdblAI);
}

int AI_GetChannelStatus(int hSession, unsigned char *pbyStatus)
{
    return jetio_get_byte(hSession, HR_STATUS, pbyStatus);
}

int AI_GetInputRange(int hSession, unsigned char *pbyIR)
{
    return jetio_get_byte(hSession, HR_RANGE, pbyIR);
}
