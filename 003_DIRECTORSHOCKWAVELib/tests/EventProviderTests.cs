using System;
using System.Collections.Generic;
using System.Runtime.InteropServices.ComTypes;
using Xunit;

namespace DIRECTORSHOCKWAVELib.Tests
{
    /// <summary>
    /// Test stand-in for the control: a managed connection-point container with one connection
    /// point that keeps the advised sinks by cookie and fires events into them.
    /// </summary>
    internal sealed class Host : IConnectionPointContainer, IConnectionPoint
    {
        public readonly Dictionary<int, _ShockwaveEvents> Sinks = new Dictionary<int, _ShockwaveEvents>();
        public readonly List<int> Unadvised = new List<int>();
        public readonly List<Guid> Asked = new List<Guid>();
        private int next;

        public void FindConnectionPoint(ref Guid riid, out IConnectionPoint ppCP) { Asked.Add(riid); ppCP = this; }
        public void Advise(object pUnkSink, out int pdwCookie) { pdwCookie = ++next; Sinks.Add(pdwCookie, (_ShockwaveEvents)pUnkSink); }
        public void Unadvise(int dwCookie) { Unadvised.Add(dwCookie); Sinks.Remove(dwCookie); }
        public void EnumConnectionPoints(out IEnumConnectionPoints ppEnum) { throw new NotImplementedException(); }
        public void GetConnectionInterface(out Guid pIID) { throw new NotImplementedException(); }
        public void GetConnectionPointContainer(out IConnectionPointContainer ppCPC) { ppCPC = this; }
        public void EnumConnections(out IEnumConnections ppEnum) { throw new NotImplementedException(); }

        public void FireAll()
        {
            foreach (_ShockwaveEvents sink in new List<_ShockwaveEvents>(Sinks.Values))
            {
                sink.ExternalEvent("ext");
                sink.Progress(40);
                sink.ReadyStateChange(4);
                sink.SetStatus("pronto");
            }
        }
    }

    public class EventProviderTests
    {
        [Fact]
        public void EachEventReachesOnlyItsOwnHandler()
        {
            var host = new Host();
            var provider = new _ShockwaveEvents_EventProvider(host);
            var got = new List<string>();
            provider.add_ExternalEvent(s => got.Add("ExternalEvent " + s));
            provider.add_Progress(n => got.Add("Progress " + n));
            provider.add_ReadyStateChange(n => got.Add("ReadyStateChange " + n));
            provider.add_SetStatus(s => got.Add("SetStatus " + s));

            host.FireAll();

            Assert.Equal(new[] { typeof(_ShockwaveEvents).GUID }, host.Asked);
            Assert.Equal(new[] { "ExternalEvent ext", "Progress 40", "ReadyStateChange 4", "SetStatus pronto" }, got);
        }

        [Fact]
        public void RemovingOneOfTwoHandlersDetachesOnlyThatOne()
        {
            var host = new Host();
            var provider = new _ShockwaveEvents_EventProvider(host);
            var a = new List<int>();
            var b = new List<int>();
            _ShockwaveEvents_ProgressEventHandler ha = a.Add, hb = b.Add;
            provider.add_Progress(ha);
            provider.add_Progress(hb);

            provider.remove_Progress(ha);
            host.FireAll();

            Assert.Equal(new[] { 1 }, host.Unadvised);
            Assert.Empty(a);
            Assert.Equal(new[] { 40 }, b);
        }

        [Fact]
        public void RemovingTheLastHandlerUnadvisesItThenReleasesTheComConnectionPoint()
        {
            var host = new Host();
            var provider = new _ShockwaveEvents_EventProvider(host);
            var got = new List<string>();
            _ShockwaveEvents_SetStatusEventHandler h = got.Add;
            provider.add_SetStatus(h);

            // The release is Marshal.ReleaseComObject, which only a real COM object allows: on the
            // managed stand-in it throws, after the sink has been detached.
            Assert.Throws<ArgumentException>(() => provider.remove_SetStatus(h));
            Assert.Equal(new[] { 1 }, host.Unadvised);
            host.FireAll();
            Assert.Empty(got);
        }

        [Fact]
        public void DisposeDetachesEverySink()
        {
            var host = new Host();
            var provider = new _ShockwaveEvents_EventProvider(host);
            var got = new List<string>();
            provider.add_ExternalEvent(got.Add);
            provider.add_SetStatus(got.Add);

            provider.Dispose();
            host.FireAll();

            Assert.Equal(new[] { 1, 2 }, host.Unadvised);
            Assert.Empty(got);
        }
    }
}
