/* Stand-in for JetIO6512r.dll, the RTD input module's library: Modbus/TCP through JetIOAPIr. */
#include "jetio.h"

int RTD_GetAI(int hSession, unsigned char byChId, double *pdblAI)
{
    return jetio_get_ai(hSession, byChId, pdblAI);
}

int RTD_GetChannelStatus(int hSession, unsigned char *pbyStatus)
{
    return jetio_get_byte(hSession, HR_STATUS, pbyStatus);
}

int RTD_SetChannelStatus(int hSession, unsigned char byChId, unsigned char byStatus)
{
    return jetio_set_status(hSession, byChId, byStatus);
}

int RTD_GetInputRange(int hSession, unsigned char *pbyIR)
{
    return jetio_get_byte(hSession, HR_RANGE, pbyIR);
}

int RTD_SetInputRange(int hSession, unsigned char byIR)
{
    uint16_t reg = byIR;
    return jetio_write_holding(hSession, HR_RANGE, 1, &reg);
}
