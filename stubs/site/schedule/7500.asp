7,500 miles: change the engine oil and filter; replace the wiper blades; inspect the belts and hoses.
