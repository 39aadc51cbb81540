This page is compiled into bin/App.dll; the file only marks its address.
