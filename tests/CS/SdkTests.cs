/*
 * Checks the thermocouple and analog output calls against two Device processes, each used through
 * its own session. The status, channel 2 reading and CJC value set at start come back, and an
 * output and a configuration that are written come back equal.
 */
using System;
using JetIOSDK;
using Xunit;

/// <summary>JetIOSDK: the JetIO6511r and JetIO6520r classes, which the example uses.</summary>
public class SdkTests
{
    [Fact]
    public void JetIO6511rAndJetIO6520rWorkTheModules()
    {
        using (var tc = new Device("name=JetIO6511", "status=0x04", "ai2=150", "cjc=-2"))
        using (var ao = new Device("name=JetIO6520"))
        {
            byte status;
            double ai2, cjc;
            Assert.Equal(0u, JetIO6511r.TC_GetChannelStatus(tc.Handle(), out status));
            JetIO6511r.TC_GetAI(tc.Handle(), 2, out ai2);
            JetIO6511r.TC_GetCJCValue(tc.Handle(), out cjc);
            // The status byte widens to double here so all three compare in one array.
            Assert.Equal(new[] { 4.0, 150.0, -2.0 }, new[] { status, ai2, cjc });

            Assert.Equal(0u, JetIO6520r.AO_SetAO(ao.Handle(), 1, 2.5));
            var outputs = new double[4];
            Assert.Equal(0u, JetIO6520r.AO_GetAO(ao.Handle(), 255, outputs));
            // Only channel 1 was written; the other outputs stay 0.
            Assert.Equal(new[] { 0, 2.5, 0, 0 }, outputs);
            var config = new I6520_PARAM { byParam = new byte[] { 1, 1, 1, 1, 4, 4, 4, 4, 3, 0, 0, 0, 9 } };
            Assert.Equal(0u, JetIO6520r.AO_SetConfig(ao.Handle(), ref config));
            I6520_PARAM back;
            JetIO6520r.AO_GetConfig(ao.Handle(), out back);
            Assert.Equal(config.byParam, back.byParam);
        }
    }
}
