/*
 * Tests AxVideoEdit's event path two ways: by driving an AxVideoEditEventMulticaster directly, and
 * by letting the control object fire events during Preview. It then checks that Dispose stops
 * delivery.
 */
using System.Collections.Generic;
using System.IO;
using AxVIDEOEDITLib;
using Xunit;

public class AxVideoEditTests
{
    [Fact]
    public void MulticasterRaisesEachEventWithTheHostAsSender()
    {
        using (var host = new AxVideoEdit())
        {
            var seen = new List<object>();
            host.Complete += (sender, e) => seen.AddRange(new[] { sender, "complete" });
            host.Processing += (sender, e) => seen.AddRange(new[] { sender, e.iCurPos, e.iDuration });
            host.OnPlaying += (sender, e) => seen.AddRange(new[] { sender, e.iCurrent });
            var multicaster = new AxVideoEditEventMulticaster(host);
            multicaster.Processing(30, 120);
            multicaster.OnPlaying(2.5);
            multicaster.Complete();
            // Boxed values compare by type as well as value, so the positions are written 30.0 and
            // 120.0 to match the doubles in the event arguments. The list order shows each handler
            // ran during its own call.
            Assert.Equal(new object[] { host, 30.0, 120.0, host, 2.5, host, "complete" }, seen);
        }
    }

    [Fact]
    public void EventsComeFromTheControlObjectUntilTheHostIsDisposed()
    {
        string frame = Path.GetTempFileName();
        var seen = new List<string>();
        var host = new AxVideoEdit();
        host.OnPlaying += (sender, e) => seen.Add("playing " + e.iCurrent);
        host.Complete += (sender, e) => seen.Add("complete");
        host.InitControl();
        Assert.True(host.AddVideo(frame, 0, 0.5, 0));
        Assert.True(host.AddVideo(frame, 1, 1.25, 0));
        Assert.True(host.Preview());
        Assert.Equal(new[] { "playing 0", "playing 0.5", "complete" }, seen);

        // Dispose unadvises the multicaster from the connection point, so the second Preview must
        // reach no handler.
        host.Dispose();
        seen.Clear();
        host.Preview();
        Assert.Empty(seen);
    }
}
