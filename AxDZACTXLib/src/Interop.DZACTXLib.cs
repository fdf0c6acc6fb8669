/*
 * Defines argument classes for five kinds of events, plus one handler delegate for each. Each
 * class is a set of public fields that its constructor fills from parameters of the same names. No
 * logic runs beyond copying values, so no field is checked for null or range. The fields are
 * writable and each argument is a reference-type object, so if a handler assigns to a field,
 * whoever holds that same object sees the new value.
 */
namespace AxDZACTXLib {
    using System.Windows.Forms;
    
    
    /// <summary>
    /// Carries an item name, a percent value and a cancel value, all stored as given; cancel is an
    /// int rather than a bool.
    /// </summary>
    public class _dzactxEvents_ZipMajorStatusEvent {
        
        public string itemName;
        
        public int percent;

        public int cancel;
        
        public _dzactxEvents_ZipMajorStatusEvent(string itemName, int percent, int cancel) {
            this.itemName = itemName;
            this.percent = percent;
            this.cancel = cancel;
        }
    }
    
    /// <summary>
    /// Has the same three fields and constructor as the major status class, but is a separate type
    /// so that its event gets its own delegate.
    /// </summary>
    public class _dzactxEvents_ZipMinorStatusEvent {
        
        public string itemName;
        
        public int percent;
        
        public int cancel;
        
        public _dzactxEvents_ZipMinorStatusEvent(string itemName, int percent, int cancel) {
            this.itemName = itemName;
            this.percent = percent;
            this.cancel = cancel;
        }
    }
    
    /// <summary>
    /// Holds seven values, all copied unchanged; rc is an ordinary public field, so a handler may
    /// overwrite it.
    /// </summary>
    public class _dzactxEvents_ZipMessageCallbackEvent {
        
        public int msgID;
        
        public int mbType;
        
        public int p1;
        
        public int p2;
        
        public string sz1;
        
        public string sz2;

        public int rc;
        
        public _dzactxEvents_ZipMessageCallbackEvent(int msgID, int mbType, int p1, int p2, string sz1, string sz2, int rc) {
            this.msgID = msgID;
            this.mbType = mbType;
            this.p1 = p1;
            this.p2 = p2;
            this.sz1 = sz1;
            this.sz2 = sz2;
            this.rc = rc;
        }
    }
    
    public class _dzactxEvents_ZipRenameCallbackEvent {
        
        public string itemName;
        
        public int iDate;
        
        public int iTime;
        
        public int lAttrib;
        
        public string origItemName;

        public int rc;
        
        public _dzactxEvents_ZipRenameCallbackEvent(string itemName, int iDate, int iTime, int lAttrib, string origItemName, int rc) {
            this.itemName = itemName;
            this.iDate = iDate;
            this.iTime = iTime;
            this.lAttrib = lAttrib;
            this.origItemName = origItemName;
            this.rc = rc;
        }
    }
    
    /// <summary>
    /// lpMemBuf is typed as a string and pdwSize as an int. Each L and H counter pair stays as two
    /// separate ints, and no combined total is computed.
    /// </summary>
    public class _dzactxEvents_ZipMemToMemCallbackEvent {
        
        public int lAction;
        
        public string lpMemBuf;
        
        public int pdwSize;
        
        public int dwTotalReadL;
        
        public int dwTotalReadH;
        
        public int dwTotalWrittenL;
        
        public int dwTotalWrittenH;

        public int plRet;
        
        public _dzactxEvents_ZipMemToMemCallbackEvent(int lAction, string lpMemBuf, int pdwSize, int dwTotalReadL, int dwTotalReadH, int dwTotalWrittenL, int dwTotalWrittenH, int plRet) {
            this.lAction = lAction;
            this.lpMemBuf = lpMemBuf;
            this.pdwSize = pdwSize;
            this.dwTotalReadL = dwTotalReadL;
            this.dwTotalReadH = dwTotalReadH;
            this.dwTotalWrittenL = dwTotalWrittenL;
            this.dwTotalWrittenH = dwTotalWrittenH;
            this.plRet = plRet;
        }
    }
    
    /// <summary>
    /// Each delegate takes the sender as object plus exactly one argument class, so a handler
    /// written for one event type does not match another.
    /// </summary>
    public delegate void _dzactxEvents_ZipMajorStatusEventHandler(object sender, _dzactxEvents_ZipMajorStatusEvent e);
    
    public delegate void _dzactxEvents_ZipMemToMemCallbackEventHandler(object sender, _dzactxEvents_ZipMemToMemCallbackEvent e);
    
    public delegate void _dzactxEvents_ZipMessageCallbackEventHandler(object sender, _dzactxEvents_ZipMessageCallbackEvent e);
    
    public delegate void _dzactxEvents_ZipMinorStatusEventHandler(object sender, _dzactxEvents_ZipMinorStatusEvent e);
    
    public delegate void _dzactxEvents_ZipRenameCallbackEventHandler(object sender, _dzactxEvents_ZipRenameCallbackEvent e);
}
