/*
 * Checks that a lambda typed as _IQTControlEvents_QTEventEventHandler takes cancel by reference,
 * so setting it reaches the caller's variable.
 */
using QTOControlLib;
using QTOLibrary;
using Xunit;

namespace Program.Tests
{
    public class QTControlEventsTests
    {
        [Fact]
        public void QTEventHandlerTypedAgainstTheLibraryHandsCancelBack()
        {
            _IQTControlEvents_QTEventEventHandler handler = (int eventClass, int eventID, int phase, QTEventObject eventObject, ref bool cancel) =>
            {
                cancel = true;
            };
            bool cancelled = false;

            handler(1, 2, 0, null, ref cancelled);

            Assert.True(cancelled);
        }
    }
}
