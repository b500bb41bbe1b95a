/*
 * Wraps a native XML element so managed code can read and set its attributes and character data,
 * walk and build the element tree, search nested elements, and print the element. Each method
 * re-casts m_instance to the native element type and throws ApplicationException on failure.
 * String arguments are copied into temporary ANSI buffers that are freed after the native call,
 * and native string results are copied back into managed strings. Navigation and search methods
 * wrap each returned native element in a new managed wrapper, so two calls that find the same
 * element give two distinct managed objects.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk {

  /// <summary>
  /// Unlike the other members, SafeDownCast here returns null for a vtkObject of another type
  /// instead of wrapping the failed cast.
  /// </summary>
  public class vtkXMLDataElement : vtkObject {
    /// <summary>Return the fully-qualified name of this class.</summary>
    new
    public  string GetClassName (){
      unsafe {
      {
      IntPtr tempthis = m_instance;
      // A null cast means m_instance does not hold a native XML element; ApplicationException is
      // thrown before the native call.
      global::vtkXMLDataElement* tempthis_ = Module1.vtkXMLDataElement_Cast((global::vtkObjectBase*)tempthis.ToPointer());
      if (null == tempthis_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

        sbyte* tmp = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)tempthis_);
        IntPtr __retCast = new IntPtr(tmp);
        

      // The native name is copied into a managed string, so the result stays valid after the
      // native element changes.
      return Marshal.PtrToStringAnsi(__retCast);
      }
      }
    }

    /// <summary>Return a new object of the same type as this object.</summary>
    new
    public  vtkXMLDataElement NewInstance (){
      unsafe {
      {
      IntPtr tempthis = m_instance;
      global::vtkXMLDataElement* tempthis_ = Module1.vtkXMLDataElement_Cast((global::vtkObjectBase*)tempthis.ToPointer());
      if (null == tempthis_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

        global::vtkXMLDataElement* tmp = Module1.vtkXMLDataElement_NewInstance(tempthis_);
        IntPtr __retCast = new IntPtr(tmp);
        

      // The new native element is wrapped in a managed object separate from this one, with bConst
      // false.
      return new vtkXMLDataElement(__retCast, false);
      }
      }
    }

    /// <summary>Downcast the given object to this type.</summary>
    new public static vtkXMLDataElement SafeDownCast(vtkObject o) {
      unsafe {
      {
      // A null o fails here with a NullReferenceException. A pointer that is not a native
      // vtkObject throws at the check below. Both cases happen before the element-type cast.
      IntPtr tempo = o.GetNativePointer();
      global::vtkObject* o_ = Module1.vtkObject_Cast((global::vtkObjectBase*)tempo.ToPointer());
      if (null == o_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

        // When o is a vtkObject of another type, the cast result is null and this returns null.
        global::vtkXMLDataElement* tmp = Module1.vtkXMLDataElement_Cast((global::vtkObjectBase*)o_);
        if (null == tmp) {
          return null;
        }
        IntPtr __retCast = new IntPtr(tmp);
        

      return new vtkXMLDataElement(__retCast, false);
      }
      }
    }

    /// <summary>
    /// The name is sent as an ANSI copy, and the native result pointer is read only after that
    /// buffer has been freed.
    /// </summary>
    public  string GetAttribute(string name){
      unsafe {
      {
      // StringToHGlobalAnsi allocates unmanaged memory holding the name plus a terminating zero
      // byte. This buffer must be released with FreeHGlobal, which happens after the native call.
      IntPtr ptr1 = Marshal.StringToHGlobalAnsi(name);
      sbyte* _name = (sbyte*)ptr1.ToPointer();
      IntPtr tempthis = m_instance;
      global::vtkXMLDataElement* tempthis_ = Module1.vtkXMLDataElement_Cast((global::vtkObjectBase*)tempthis.ToPointer());
      if (null == tempthis_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

        sbyte* tmp = Module1.vtkXMLDataElement_GetAttribute(tempthis_, _name);
        // Freeing here limits the name pointer's lifetime to the single native lookup. The
        // returned pointer refers to separate memory and is still converted below.
        Marshal.FreeHGlobal(ptr1);
        IntPtr __retCast = new IntPtr(tmp);
        

      // When the native call returns a null pointer, PtrToStringAnsi yields null, so callers must
      // allow for a null string result.
      return Marshal.PtrToStringAnsi(__retCast);
      }
      }
    }

    /// <summary>
    /// Two buffers are allocated, one for name and one for value, and both are freed together after
    /// the single native call.
    /// </summary>
    public  void SetAttribute(string name, string value){
      unsafe {
      {
      IntPtr ptr1 = Marshal.StringToHGlobalAnsi(name);
      sbyte* _name = (sbyte*)ptr1.ToPointer();
      IntPtr ptr2 = Marshal.StringToHGlobalAnsi(value);
      sbyte* _value = (sbyte*)ptr2.ToPointer();
      IntPtr tempthis = m_instance;
      global::vtkXMLDataElement* tempthis_ = Module1.vtkXMLDataElement_Cast((global::vtkObjectBase*)tempthis.ToPointer());
      if (null == tempthis_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
 // Both ANSI pointers are valid at this point; they are released only on the next two lines.
 Module1.vtkXMLDataElement_SetAttribute(tempthis_, _name, _value) ;
      Marshal.FreeHGlobal(ptr1);
      Marshal.FreeHGlobal(ptr2);
      }
      }
    }

    /// <summary>
    /// length is not computed from c here and goes to native code exactly as given. For example,
    /// SetCharacterData("abc", 3) sends a four-byte buffer (three characters plus the terminator)
    /// together with the number 3.
    /// </summary>
    public  void SetCharacterData(string c, int length){
      unsafe {
      {
      IntPtr ptr1 = Marshal.StringToHGlobalAnsi(c);
      sbyte* _c = (sbyte*)ptr1.ToPointer();
      IntPtr tempthis = m_instance;
      global::vtkXMLDataElement* tempthis_ = Module1.vtkXMLDataElement_Cast((global::vtkObjectBase*)tempthis.ToPointer());
      if (null == tempthis_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
 Module1.vtkXMLDataElement_SetCharacterData(tempthis_, _c, length) ;
      Marshal.FreeHGlobal(ptr1);
      }
      }
    }

    /// <summary>
    /// The typed setters below share one pattern: name travels as a temporary ANSI buffer freed
    /// after the call, and the number is passed by value with no conversion.
    /// </summary>
    public  void SetIntAttribute(string name, int value){
      unsafe {
      {
      IntPtr ptr1 = Marshal.StringToHGlobalAnsi(name);
      sbyte* _name = (sbyte*)ptr1.ToPointer();
      IntPtr tempthis = m_instance;
      global::vtkXMLDataElement* tempthis_ = Module1.vtkXMLDataElement_Cast((global::vtkObjectBase*)tempthis.ToPointer());
      if (null == tempthis_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
 Module1.vtkXMLDataElement_SetIntAttribute(tempthis_, _name, value) ;
      Marshal.FreeHGlobal(ptr1);
      }
      }
    }

    /// <summary>
    /// The float goes across unchanged; any formatting of it into attribute text happens on the
    /// native side.
    /// </summary>
    public  void SetFloatAttribute(string name, float value){
      unsafe {
      {
      IntPtr ptr1 = Marshal.StringToHGlobalAnsi(name);
      sbyte* _name = (sbyte*)ptr1.ToPointer();
      IntPtr tempthis = m_instance;
      global::vtkXMLDataElement* tempthis_ = Module1.vtkXMLDataElement_Cast((global::vtkObjectBase*)tempthis.ToPointer());
      if (null == tempthis_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
 Module1.vtkXMLDataElement_SetFloatAttribute(tempthis_, _name, value) ;
      Marshal.FreeHGlobal(ptr1);
      }
      }
    }

    /// <summary>
    /// Same pattern as SetFloatAttribute, passing a double by value.
    /// </summary>
    public  void SetDoubleAttribute(string name, double value){
      unsafe {
      {
      IntPtr ptr1 = Marshal.StringToHGlobalAnsi(name);
      sbyte* _name = (sbyte*)ptr1.ToPointer();
      IntPtr tempthis = m_instance;
      global::vtkXMLDataElement* tempthis_ = Module1.vtkXMLDataElement_Cast((global::vtkObjectBase*)tempthis.ToPointer());
      if (null == tempthis_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
 Module1.vtkXMLDataElement_SetDoubleAttribute(tempthis_, _name, value) ;
      Marshal.FreeHGlobal(ptr1);
      }
      }
    }

    /// <summary>
    /// The parameter is a 32-bit uint, so this overload cannot pass values above 4294967295.
    /// </summary>
    public  void SetUnsignedLongAttribute(string name, uint value){
      unsafe {
      {
      IntPtr ptr1 = Marshal.StringToHGlobalAnsi(name);
      sbyte* _name = (sbyte*)ptr1.ToPointer();
      IntPtr tempthis = m_instance;
      global::vtkXMLDataElement* tempthis_ = Module1.vtkXMLDataElement_Cast((global::vtkObjectBase*)tempthis.ToPointer());
      if (null == tempthis_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
 Module1.vtkXMLDataElement_SetUnsignedLongAttribute(tempthis_, _name, value) ;
      Marshal.FreeHGlobal(ptr1);
      }
      }
    }

    /// <summary>
    /// idx reaches native code with no managed range check. The returned name pointer is copied at
    /// once, and a null pointer becomes a null string.
    /// </summary>
    public  string GetAttributeName(int idx){
      unsafe {
      {
      IntPtr tempthis = m_instance;
      global::vtkXMLDataElement* tempthis_ = Module1.vtkXMLDataElement_Cast((global::vtkObjectBase*)tempthis.ToPointer());
      if (null == tempthis_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

        sbyte* tmp = Module1.vtkXMLDataElement_GetAttributeName(tempthis_, idx);
        IntPtr __retCast = new IntPtr(tmp);
        

      return Marshal.PtrToStringAnsi(__retCast);
      }
      }
    }

    /// <summary>
    /// Uses the same conversion as GetAttributeName but calls the value entry point for the same
    /// kind of index.
    /// </summary>
    public  string GetAttributeValue(int idx){
      unsafe {
      {
      IntPtr tempthis = m_instance;
      global::vtkXMLDataElement* tempthis_ = Module1.vtkXMLDataElement_Cast((global::vtkObjectBase*)tempthis.ToPointer());
      if (null == tempthis_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

        sbyte* tmp = Module1.vtkXMLDataElement_GetAttributeValue(tempthis_, idx);
        IntPtr __retCast = new IntPtr(tmp);
        

      return Marshal.PtrToStringAnsi(__retCast);
      }
      }
    }

    /// <summary>
    /// Each call builds a new managed wrapper around the native parent pointer, with bConst false.
    /// </summary>
    public  vtkXMLDataElement GetParent(){
      unsafe {
      {
      IntPtr tempthis = m_instance;
      global::vtkXMLDataElement* tempthis_ = Module1.vtkXMLDataElement_Cast((global::vtkObjectBase*)tempthis.ToPointer());
      if (null == tempthis_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

        global::vtkXMLDataElement* tmp = Module1.vtkXMLDataElement_GetParent(tempthis_);
        IntPtr __retCast = new IntPtr(tmp);
        

      return new vtkXMLDataElement(__retCast, false);
      }
      }
    }

    /// <summary>
    /// The argument is checked before this element.
    /// </summary>
    public  void SetParent(vtkXMLDataElement parent){
      unsafe {
      {
      IntPtr tempthis;
      global::vtkXMLDataElement* parent_;
      // A null parent throws a NullReferenceException at GetNativePointer before any cast is
      // attempted.
      IntPtr tempparent = parent.GetNativePointer();
      parent_ = Module1.vtkXMLDataElement_Cast((global::vtkObjectBase*)tempparent.ToPointer());
      // If parent does not hold a native XML element, this exception is raised before m_instance
      // is examined.
      if (null == parent_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      tempthis = m_instance;
      global::vtkXMLDataElement* tempthis_ = Module1.vtkXMLDataElement_Cast((global::vtkObjectBase*)tempthis.ToPointer());
      if (null == tempthis_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
 Module1.vtkXMLDataElement_SetParent(tempthis_, parent_) ;
      }
      }
    }

    /// <summary>
    /// The native count is returned as is; no managed copy is kept between calls.
    /// </summary>
    public  int GetNumberOfNestedElements(){
      unsafe {
      {
      IntPtr tempthis = m_instance;
      global::vtkXMLDataElement* tempthis_ = Module1.vtkXMLDataElement_Cast((global::vtkObjectBase*)tempthis.ToPointer());
      if (null == tempthis_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

        int __ret = Module1.vtkXMLDataElement_GetNumberOfNestedElements(tempthis_);
        return __ret;

      }
      }
    }

    /// <summary>
    /// index is not checked in managed code before the native call.
    /// </summary>
    public  vtkXMLDataElement GetNestedElement(int index){
      unsafe {
      {
      IntPtr tempthis = m_instance;
      global::vtkXMLDataElement* tempthis_ = Module1.vtkXMLDataElement_Cast((global::vtkObjectBase*)tempthis.ToPointer());
      if (null == tempthis_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

        global::vtkXMLDataElement* tmp = Module1.vtkXMLDataElement_GetNestedElement(tempthis_, index);
        IntPtr __retCast = new IntPtr(tmp);
        

      return new vtkXMLDataElement(__retCast, false);
      }
      }
    }

    /// <summary>
    /// Follows the same order as SetParent: the element argument is cast and checked first, then
    /// this element, before the native add.
    /// </summary>
    public  void AddNestedElement(vtkXMLDataElement element){
      unsafe {
      {
      IntPtr tempthis;
      global::vtkXMLDataElement* element_;
      // A null element fails here with a NullReferenceException.
      IntPtr tempelement = element.GetNativePointer();
      element_ = Module1.vtkXMLDataElement_Cast((global::vtkObjectBase*)tempelement.ToPointer());
      if (null == element_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      tempthis = m_instance;
      global::vtkXMLDataElement* tempthis_ = Module1.vtkXMLDataElement_Cast((global::vtkObjectBase*)tempthis.ToPointer());
      if (null == tempthis_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
 Module1.vtkXMLDataElement_AddNestedElement(tempthis_, element_) ;
      }
      }
    }

    /// <summary>
    /// The Find and Lookup methods from here on share one pattern: each search string gets its own
    /// ANSI buffer, the native search runs, every buffer is freed, and the native result is wrapped
    /// in a new managed element.
    /// </summary>
    public  vtkXMLDataElement FindNestedElement(string id){
      unsafe {
      {
      IntPtr ptr1 = Marshal.StringToHGlobalAnsi(id);
      sbyte* _id = (sbyte*)ptr1.ToPointer();
      IntPtr tempthis = m_instance;
      global::vtkXMLDataElement* tempthis_ = Module1.vtkXMLDataElement_Cast((global::vtkObjectBase*)tempthis.ToPointer());
      if (null == tempthis_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

        global::vtkXMLDataElement* tmp = Module1.vtkXMLDataElement_FindNestedElement(tempthis_, _id);
        // The id buffer is released right after the search, so the native search can use it only
        // during the call.
        Marshal.FreeHGlobal(ptr1);
        IntPtr __retCast = new IntPtr(tmp);
        

      return new vtkXMLDataElement(__retCast, false);
      }
      }
    }

    public  vtkXMLDataElement FindNestedElementWithName(string name){
      unsafe {
      {
      IntPtr ptr1 = Marshal.StringToHGlobalAnsi(name);
      sbyte* _name = (sbyte*)ptr1.ToPointer();
      IntPtr tempthis = m_instance;
      global::vtkXMLDataElement* tempthis_ = Module1.vtkXMLDataElement_Cast((global::vtkObjectBase*)tempthis.ToPointer());
      if (null == tempthis_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

        global::vtkXMLDataElement* tmp = Module1.vtkXMLDataElement_FindNestedElementWithName(tempthis_, _name);
        Marshal.FreeHGlobal(ptr1);
        IntPtr __retCast = new IntPtr(tmp);
        

      return new vtkXMLDataElement(__retCast, false);
      }
      }
    }

    /// <summary>
    /// Two search strings mean two buffers, and both are freed right after the native call.
    /// </summary>
    public  vtkXMLDataElement FindNestedElementWithNameAndId(string name, string id){
      unsafe {
      {
      IntPtr ptr1 = Marshal.StringToHGlobalAnsi(name);
      sbyte* _name = (sbyte*)ptr1.ToPointer();
      IntPtr ptr2 = Marshal.StringToHGlobalAnsi(id);
      sbyte* _id = (sbyte*)ptr2.ToPointer();
      IntPtr tempthis = m_instance;
      global::vtkXMLDataElement* tempthis_ = Module1.vtkXMLDataElement_Cast((global::vtkObjectBase*)tempthis.ToPointer());
      if (null == tempthis_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

        global::vtkXMLDataElement* tmp = Module1.vtkXMLDataElement_FindNestedElementWithNameAndId(tempthis_, _name, _id);
        Marshal.FreeHGlobal(ptr1);
        Marshal.FreeHGlobal(ptr2);
        IntPtr __retCast = new IntPtr(tmp);
        

      return new vtkXMLDataElement(__retCast, false);
      }
      }
    }

    public  vtkXMLDataElement FindNestedElementWithNameAndAttribute(string name, string att_name, string att_value){
      unsafe {
      {
      IntPtr ptr1 = Marshal.StringToHGlobalAnsi(name);
      sbyte* _name = (sbyte*)ptr1.ToPointer();
      // ptr3 holds att_name and ptr2 holds att_value. All three buffers are passed together and
      // all are freed after the one native call.
      IntPtr ptr3 = Marshal.StringToHGlobalAnsi(att_name);
      sbyte* _att_name = (sbyte*)ptr3.ToPointer();
      IntPtr ptr2 = Marshal.StringToHGlobalAnsi(att_value);
      sbyte* _att_value = (sbyte*)ptr2.ToPointer();
      IntPtr tempthis = m_instance;
      global::vtkXMLDataElement* tempthis_ = Module1.vtkXMLDataElement_Cast((global::vtkObjectBase*)tempthis.ToPointer());
      if (null == tempthis_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

        global::vtkXMLDataElement* tmp = Module1.vtkXMLDataElement_FindNestedElementWithNameAndAttribute(tempthis_, _name, _att_name, _att_value);
        // The frees happen before the wrap, so the result does not depend on any search string.
        Marshal.FreeHGlobal(ptr1);
        Marshal.FreeHGlobal(ptr3);
        Marshal.FreeHGlobal(ptr2);
        IntPtr __retCast = new IntPtr(tmp);
        

      return new vtkXMLDataElement(__retCast, false);
      }
      }
    }

    /// <summary>
    /// Wraps the native result pointer without examining it.
    /// </summary>
    public  vtkXMLDataElement LookupElementWithName(string name){
      unsafe {
      {
      IntPtr ptr1 = Marshal.StringToHGlobalAnsi(name);
      sbyte* _name = (sbyte*)ptr1.ToPointer();
      IntPtr tempthis = m_instance;
      global::vtkXMLDataElement* tempthis_ = Module1.vtkXMLDataElement_Cast((global::vtkObjectBase*)tempthis.ToPointer());
      if (null == tempthis_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

        global::vtkXMLDataElement* tmp = Module1.vtkXMLDataElement_LookupElementWithName(tempthis_, _name);
        Marshal.FreeHGlobal(ptr1);
        IntPtr __retCast = new IntPtr(tmp);
        

      return new vtkXMLDataElement(__retCast, false);
      }
      }
    }

    /// <summary>
    /// Same pattern as LookupElementWithName, passing the id buffer instead of a name.
    /// </summary>
    public  vtkXMLDataElement LookupElement(string id){
      unsafe {
      {
      IntPtr ptr1 = Marshal.StringToHGlobalAnsi(id);
      sbyte* _id = (sbyte*)ptr1.ToPointer();
      IntPtr tempthis = m_instance;
      global::vtkXMLDataElement* tempthis_ = Module1.vtkXMLDataElement_Cast((global::vtkObjectBase*)tempthis.ToPointer());
      if (null == tempthis_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

        global::vtkXMLDataElement* tmp = Module1.vtkXMLDataElement_LookupElement(tempthis_, _id);
        Marshal.FreeHGlobal(ptr1);
        IntPtr __retCast = new IntPtr(tmp);
        

      return new vtkXMLDataElement(__retCast, false);
      }
      }
    }

    /// <summary>
    /// fname is sent as an ANSI copy, so characters outside the system ANSI code page may not reach
    /// the native side unchanged.
    /// </summary>
    public  void PrintXML(string fname){
      unsafe {
      {
      IntPtr ptr1 = Marshal.StringToHGlobalAnsi(fname);
      sbyte* _fname = (sbyte*)ptr1.ToPointer();
      IntPtr tempthis = m_instance;
      global::vtkXMLDataElement* tempthis_ = Module1.vtkXMLDataElement_Cast((global::vtkObjectBase*)tempthis.ToPointer());
      if (null == tempthis_) {
      throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
 Module1.vtkXMLDataElement_PrintXML(tempthis_, _fname) ;
      // The fname buffer is freed only after the native print call has returned.
      Marshal.FreeHGlobal(ptr1);
      }
      }
    }

    /// <summary>
    /// Creates the native element. If New or SetNativePointer throws before the flag is set, the
    /// finally block disposes the wrapper through the base.
    /// </summary>
    public  vtkXMLDataElement() : base(false) {
      bool __cleanup = false;
      try {
        unsafe {
          {
            IntPtr ret = new IntPtr( Module1.vtkXMLDataElement_New() );
            SetNativePointer(ret);
            
          }
        }
        __cleanup = true;
      } finally {
        if (!__cleanup) {
          base.Dispose(true);
        }
      }
    }

    /// <summary>
    /// Passes donothing to the base; no native element is created.
    /// </summary>
    public  vtkXMLDataElement(bool donothing) : base(donothing) {
    }

    /// <summary>
    /// Wraps an existing native pointer; the navigation and search methods build their results this
    /// way.
    /// </summary>
    public  vtkXMLDataElement(IntPtr native, bool bConst) : base(native, bConst) {
    }

    /// <summary>
    /// Empty: this wrapper holds no managed members of its own to release.
    /// </summary>
    private void DisposeManaged() {
    }

    /// <summary>
    /// DisposeManaged runs inside try, so base.Dispose(true) still runs if it throws. With
    /// disposing false it is skipped and only the base runs.
    /// </summary>
    protected override void Dispose(bool disposing) {
      if (disposing) {
        try {
          DisposeManaged();
        } finally {
          base.Dispose(true);
        }
      } else {
        base.Dispose(false);
      }
    }
  }
}
