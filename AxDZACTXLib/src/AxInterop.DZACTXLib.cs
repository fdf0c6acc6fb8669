/*
 * Receives each callback of the _dzactxEvents interface and passes it on to the owning
 * Axdzactxctrl as an event. Every method follows the same steps: copy the by-ref arguments into a
 * new event-args object, call the matching Raise method on the parent with the parent as sender,
 * then copy every field back into the ref arguments, so values changed by handlers reach the
 * caller when the call returns.
 */
namespace AxDZACTXLib
{
 /// <summary>
 /// ClassInterfaceType.None exposes no automatic class interface, so COM clients reach this object
 /// only through the interfaces it implements.
 /// </summary>
 [System.Runtime.InteropServices.ClassInterfaceAttribute(
  System.Runtime.InteropServices.ClassInterfaceType.None)]
 public class AxdzactxctrlEventMulticaster : 
  DZACTXLib._dzactxEvents
 {
  /// <summary>
  /// Set once in the constructor, and every callback below calls through it.
  /// </summary>
  private Axdzactxctrl parent;

  public AxdzactxctrlEventMulticaster(Axdzactxctrl parent) 
  {
   this.parent = parent;
  }
    
  public virtual void ZipMajorStatus (
ref  string itemName, ref  int percent, ref  int cancel)
  {
   _dzactxEvents_ZipMajorStatusEvent e = new _dzactxEvents_ZipMajorStatusEvent (
    itemName, percent, cancel);
   parent.RaiseOnZipMajorStatus(parent, e);
   // The copy-back runs after all handlers return, so a handler can change values such as cancel
   // to answer the caller.
   itemName = e.itemName;
   percent = e.percent;
   cancel = e.cancel;
  }

  public virtual void ZipMinorStatus (
ref  string itemName, ref  int percent, ref  int cancel)
  {
   _dzactxEvents_ZipMinorStatusEvent e = new _dzactxEvents_ZipMinorStatusEvent (
    itemName, percent, cancel);
   parent.RaiseOnZipMinorStatus(parent, e);
   itemName = e.itemName;
   percent = e.percent;
   cancel = e.cancel;
  }

  public virtual void ZipMessageCallback (
ref  int msgID, ref  int mbType, ref  int p1, ref  int p2, ref  string sz1, ref  string sz2, ref  int rc)
  {
   _dzactxEvents_ZipMessageCallbackEvent e = new _dzactxEvents_ZipMessageCallbackEvent (
    msgID, mbType, p1, p2, sz1, sz2, rc);
   parent.RaiseOnZipMessageCallback(parent, e);
   // All seven arguments are copied back, including rc and the strings, so a handler's edits to
   // any of them reach the caller.
   msgID = e.msgID;
   mbType = e.mbType;
   p1 = e.p1;
   p2 = e.p2;
   sz1 = e.sz1;
   sz2 = e.sz2;
   rc = e.rc;
  }

  public virtual void ZipRenameCallback (
ref  string itemName, ref  int iDate, ref  int iTime, ref  int lAttrib, ref  string origItemName, ref  int rc)
  {
   _dzactxEvents_ZipRenameCallbackEvent e = new _dzactxEvents_ZipRenameCallbackEvent (
    itemName, iDate, iTime, lAttrib, origItemName, rc);
   parent.RaiseOnZipRenameCallback(parent, e);
   itemName = e.itemName;
   iDate = e.iDate;
   iTime = e.iTime;
   lAttrib = e.lAttrib;
   origItemName = e.origItemName;
   rc = e.rc;
  }

  public virtual void ZipMemToMemCallback (
ref  int lAction, ref  string lpMemBuf, ref  int pdwSize, ref  int dwTotalReadL, ref  int dwTotalReadH, ref  int dwTotalWrittenL, ref  int dwTotalWrittenH, ref  int plRet)
  {
   _dzactxEvents_ZipMemToMemCallbackEvent e = new _dzactxEvents_ZipMemToMemCallbackEvent (
    lAction, lpMemBuf, pdwSize, dwTotalReadL, dwTotalReadH, dwTotalWrittenL, dwTotalWrittenH, plRet);
   parent.RaiseOnZipMemToMemCallback(parent, e);
   lAction = e.lAction;
   // lpMemBuf and pdwSize are copied back like the other fields, so a buffer and size set by a
   // handler are returned to the caller.
   lpMemBuf = e.lpMemBuf;
   pdwSize = e.pdwSize;
   dwTotalReadL = e.dwTotalReadL;
   dwTotalReadH = e.dwTotalReadH;
   dwTotalWrittenL = e.dwTotalWrittenL;
   dwTotalWrittenH = e.dwTotalWrittenH;
   plRet = e.plRet;
  }
 }
}
