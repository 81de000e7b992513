3,000 miles: change the engine oil and filter; check the fluid levels and tire pressure.
